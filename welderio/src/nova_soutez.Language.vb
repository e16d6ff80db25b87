' Sets the captions of the new-contest form from the loader's language strings, and prepares the
' form when it opens. On load the thread culture is fixed to Czech with a comma decimal separator.
' The two category lists are filled from the rules INI file, and then apply_language sets the
' texts. The mode held in loader.Label3.Text ("seznam", "nova" or "include") then decides which
' tab and controls stay visible and which user lists are loaded. Finally each XML file in
' loader.txtDir is scanned for desc elements to fill ComboBox1, and Button15 is enabled if any are
' found.
Imports welderio.nova_soutez
Imports System.Xml
Imports System.Xml.XPath
Imports System.IO
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Threading
Imports welderio.INIAccess
Imports MySql.Data.MySqlClient


Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fills this list with the same category names as volbakategorie and selects the first
    ''' entry when there is one.
    ''' </summary>
    Public WithEvents volbakatint As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Only assigns captions and list items, so it can run again after the language strings change;
    ''' it must run before the mode branches in Load, which override some captions (for example Text
    ''' in "seznam" mode).
    ''' </summary>
    Private Sub apply_language()
        GroupBox3.Text = loader.lng_newusr
        GroupBox2.Text = loader.lng_usrlist
        GroupBox1.Text = loader.lng_usr
        Button1.Text = "<< " & loader.lng_select
        Button3.Text = loader.lng_remove & " >>"
        Button5.Text = "<< " & loader.lng_selectall
        Button4.Text = loader.lng_removeall & " >>"

        Label24.Text = loader.lng_lfname
        Label23.Text = loader.lng_club
        Label22.Text = loader.lng_lic
        Label21.Text = loader.lng_freq
        Label20.Text = loader.lng_1st
        Label2.Text = loader.lng_2nd
        Label19.Text = loader.lng_age
        Label18.Text = loader.lng_aircrname
        Label17.Text = loader.lng_motor
        Label16.Text = loader.lng_weight
        Label15.Text = loader.lng_wspan
        Label14.Text = loader.lng_batt

        Label1.Text = loader.lng_ingrp

        Button7.Text = loader.lng_blank
        Button9.Text = loader.lng_save
        Button10.Text = loader.lng_saveas

        Button8.Text = loader.lng_delusr

        Button2.Text = loader.lng_createcon
        Button16.Text = loader.lng_createcon
        GroupBox4.Text = loader.lng_namecon
        txtidentifikator.Text = loader.lng_ident
        txtpopis.Text = loader.lng_desc
        txtcopypopis.Text = loader.lng_desc
        txtintpopis.Text = loader.lng_desc


        Label1.Text = loader.lng_email

        ' Each list is cleared before it is filled, so repeated calls don't duplicate entries; the
        ' age categories stay in the order senior, junior, pupil, so index 0 is senior.
        ComboBox2_database_kategorie.Items.Clear()
        ComboBox2_database_kategorie.Items.Add(loader.lng_agecatsen)
        ComboBox2_database_kategorie.Items.Add(loader.lng_agecatjun)
        ComboBox2_database_kategorie.Items.Add(loader.lng_agecatpup)
        ComboBox_database_kanal_ps1.Items.Clear()
        ComboBox_database_kanal_ps2.Items.Clear()
        ComboBox_database_kanal_ps1.Items.Add(loader.lng_used)
        ComboBox_database_kanal_ps1.Items.Add(loader.lng_backup)
        ComboBox_database_kanal_ps2.Items.Add(loader.lng_used)
        ComboBox_database_kanal_ps2.Items.Add(loader.lng_backup)

        Button11.Text = loader.lng_myuserlist
        Button12.Text = loader.lng_userlistlocal
        Button6.Text = loader.lng_actualsorglist
        Button13.Text = loader.lng_categoryeditor
        Label3.Text = loader.lng_category
        Label4.Text = loader.lng_category
        Text = loader.lng_newcontest

        TabPage1.Text = loader.lng_new_concreate
        TabPage2.Text = loader.lng_new_insert
        Button18.Text = loader.lng_new_insert

        GroupBox6.Text = loader.lng_usr
        btnhotovo.Text = loader.lng_done
        Button15.Text = loader.lng_createcopy
        GroupBox5.Text = loader.lng_createfromex
        Label6.Text = loader.lng_source
        CheckBox2.Text = loader.lng_copytoo
        GroupBox7.Text = loader.lng_createfromint
        Button17.Text = loader.lng_loadcontests

    End Sub

    Private Sub nova_soutez_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Number parsing and formatting later on this thread uses this culture, so "1,5" reads as
        ' one and a half whatever the system locale is.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("cs-CZ")
        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = ","
        vyberstatu.SelectedIndex = 0
        volbakategorie.Items.Clear()
        volbakatint.Items.Clear()
        Dim j As String
        ' Reads the keys cat1 to cat20 from the categoryeditor section; a missing key returns the
        ' empty default and is skipped, so if only cat1 and cat3 are set the lists get two items
        ' with no blank gap.
        For i As Integer = 1 To 20
            j = INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat" & i, "")
            If j <> "" Then
                volbakategorie.Items.Add(j)
                volbakatint.Items.Add(j)
            End If
        Next
        ' With no category in the rules file both lists stay empty and nothing is selected.
        If volbakategorie.Items.Count > 0 Then volbakategorie.SelectedIndex = 0
        If volbakatint.Items.Count > 0 Then volbakatint.SelectedIndex = 0
        apply_language()
        aktivnixml = "local_users_cz.xml"
        ' List-only mode: the creation tab and the selection controls are removed, GroupBox2 and
        ' GroupBox1 sit side by side with 10-pixel margins, and the buttons line up 10 pixels
        ' below GroupBox2, with vyberstatu 5 pixels right of Button6.
        If loader.Label3.Text = "seznam" Then
            TabControl1.TabPages.Remove(TabPage1)
            GroupBox3.Visible = False
            GroupBox4.Visible = False
            Button1.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button14.Visible = False
            btnhotovo.Visible = False
            GroupBox2.Left = 10
            GroupBox1.Left = GroupBox2.Left + GroupBox2.Width + 10
            GroupBox2.Top = 10
            GroupBox1.Top = 10
            Button11.Top = GroupBox2.Top + GroupBox2.Height + 10
            Button12.Top = GroupBox2.Top + GroupBox2.Height + 10
            Button6.Top = GroupBox2.Top + GroupBox2.Height + 10
            Button11.Left = 10
            Button12.Left = 120
            Button6.Left = GroupBox1.Left
            vyberstatu.Left = Button6.Width + Button6.Left + 5
            vyberstatu.Top = GroupBox2.Top + GroupBox2.Height + 10

            rseuserlist.Top = Button6.Top + Button6.Height + 5
            rseuserlist.Left = Button6.Left
            Me.Width = 550
            Me.Height = 700
            Text = loader.lng_usrlist
            TabPage2.Text = loader.lng_usrlist
            nacti_z_xml_uzivatele(0)
        End If
        ' New-contest mode keeps the full layout and only loads the user list.
        If loader.Label3.Text = "nova" Then
            nacti_z_xml_uzivatele(0)
        End If
        ' The user list and the current contest's users are both loaded before
        ' vyselektovat_pouzite runs, and the remove buttons are hidden.
        If loader.Label3.Text = "include" Then
            TabControl1.TabPages.Remove(TabPage1)
            nacti_z_xml_uzivatele(0)
            nacti_z_xml_aktuzivatele_souteze()
            vyselektovat_pouzite()
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False

            GroupBox4.Visible = False
            GroupBox1.Visible = False
            Me.Width = 590
            Me.Height = 715
        End If
        Dim dirs As System.IO.DirectoryInfo
        Dim files() As System.IO.FileInfo
        Dim strFilter, strParts() As String
        strFilter = "*.xml"
        ReDim strParts(2)
        ComboBox1.Items.Clear()
        ' Every *.xml file in the contest folder is read; a file with several desc elements adds
        ' several entries.
        dirs = New System.IO.DirectoryInfo(loader.txtDir.Text)
        files = dirs.GetFiles(strFilter)
        For Each fInfo As System.IO.FileInfo In files
            strParts = Split(fInfo.Name, ".xml")
            Using xmlR As XmlReader = Xml.XmlReader.Create(fInfo.FullName)
                While xmlR.Read
                    If xmlR.IsStartElement Then
                        If xmlR.Name = "desc" Then
                            ' Reading once after the desc start tag moves to its content node,
                            ' whose trimmed value becomes the ComboBox1 entry.
                            If xmlR.Read Then
                                ComboBox1.Items.Add(xmlR.Value.Trim)
                            End If
                        End If
                    End If
                End While

            End Using
        Next
        ' When no description is found, ComboBox1 stays empty with no selection and Button15 keeps
        ' its current state.
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
            Button15.Enabled = True
        End If
    End Sub

End Class
