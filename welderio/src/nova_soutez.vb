Imports System.Data
Imports System.Xml
Imports System.IO.File
Imports System.Net
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports MessagingToolkit.QRCode.Codec

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents listsoutezi As System.Windows.Forms.ListBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtcopypopis As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtintpopis As System.Windows.Forms.TextBox
    Friend WithEvents btnhotovo As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents rseuserlist As System.Windows.Forms.TextBox
    Friend WithEvents Button19 As System.Windows.Forms.Button

    Dim odkudprisel As String

    ' $$$$$$$$$$$$$$$$$$$ NASTAVENI PROMENNYCH PRO DATABAZI UZIVATELU' $$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
    Dim databaze_uzivatel(1000) As core.zavodnik
    ''' <summary>
    ''' In VB the 1000 is the upper index, so this array and the one above each hold 1001 entries, 0
    ''' through 1000. Using index 1001 throws IndexOutOfRangeException.
    ''' </summary>
    Dim aktuzivatel(1000) As core.zavodnik
    '$$$$$$$$$$$$$$$$$$$$$$ NASTAVENI PROMENNYCH PRO XML' $$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
    Dim users_doc As New Xml.XmlDocument
    Dim xml_users_file As String
    '$$$$$$$$$$$$$$$$$$$$$$ NASTAVENI PROMENNYCH PRO EXPORTING XML' $$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
    Public novaxml_users_file As String
    Public novaXML As New Xml.XmlDocument
    '$$$$$$$$$$$$$$$$$$$$$$ NASTAVENI PROMENNYCH PRO sORG.XML' $$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
    Dim sorgXML As New Xml.XmlDocument
    Dim sorgxml_users_file As String
    '$$$$$$$$$$$$$$$$$$$$$$ NASTAVENI PROMENNYCH PRO stahování XML přes internet' $$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
    Dim web As New WebClient
    ''' <summary>
    ''' A Single stores whole numbers exactly only up to 16,777,216, so a larger id read into this
    ''' field is rounded. For example, 16,777,217 becomes 16,777,216.
    ''' </summary>
    Dim mysql_id As Single
    '$$$$$$$$$$$$$$$$$$$$$$ NASTAVENI PROMENNYCH PRO sORG.XML' $$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$

    Dim conn As New MySqlConnection ' muzu delat spojeni strasne casto takto
    Dim myCommand As New MySqlCommand
    Dim mysqlAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' Every query shares this one DataTable. Fill adds rows to whatever the table already holds,
    ''' so clear it before reuse or earlier results stay mixed in.
    ''' </summary>
    Dim mysqlData As New DataTable
    Dim myConnString As String
    Dim aktivnixml As String ' toto zjisti aktuální prom akis je v aktivni zkateg
    ''' <summary>
    ''' With no As clause this field is Object. It stays Nothing until assigned, and each use of its
    ''' value is resolved at run time.
    ''' </summary>
    Dim autoincrement ' kontrola autoincrement
    Dim uID As Integer

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns the WithEvents fields, which attaches
    ''' the Handles event handlers. No control may be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form release its window handle even if disposing the components
        ' throws.
        Try
            ' disposing is False when the finalizer calls this, and other managed objects must not
            ' be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
