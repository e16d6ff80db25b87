' Loads the pilot register of the active competition file into the form's shared array
' databaze_uzivatel and shows the pilots' names in ListBox1_databaze. The path comes from
' loader.startuppath, loader.fileseparator and aktivnixml, and the file is read into users_doc. A
' first pass counts the uzivatel elements. A second pass copies each one's child elements by name
' into the array slot of the same position and fills placeholders for missing values. Pilots with
' a positive id are then listed, the requested row is selected, vyselektovat_pouzite runs, and the
' group box caption shows the count.
Imports System
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient
Imports System.Xml
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Security.Cryptography
Imports System.Media
Imports System.Drawing.Drawing2D

Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form
#Region "zavodnici"
    'databaze zavodniku


    ''' <summary>
    ''' Reloads the pilot register from the active XML file into databaze_uzivatel, emptied first so
    ''' that it holds only the file's pilots, and refills the list box. vyberindex is the list box
    ''' row to select afterwards.
    ''' </summary>
    Private Sub nacti_z_xml_uzivatele(ByVal vyberindex As Single)
        ' Number of uzivatel elements found. It bounds both the copy loop and the listing loop,
        ' and it is used as an array index through implicit conversion from Single.
        Dim velikost_pole As Single = 0
        ' ReDim without Preserve gives slots 0 to 1000 with every field Nothing. VB compares
        ' Nothing equal to "", so the default checks below treat each field as empty until a child
        ' element sets it.
        ReDim databaze_uzivatel(1000)

        ListBox1_databaze.Items.Clear()

        ' The register file sits in the startup folder under the name held in aktivnixml.
        ' users_doc must already exist before Load is called.
        xml_users_file = loader.startuppath & loader.fileseparator & aktivnixml
        Dim poleid(1000) As Single
        ' If the file is missing or not well-formed, Load throws after the list box has already
        ' been cleared and the array emptied.
        users_doc.Load(xml_users_file)

        'zjisteni poctu uzivantelu v databaze
        For Each item As XmlNode In users_doc.SelectNodes("/sorgdata/uzivatel")

            velikost_pole = velikost_pole + 1
            ' Each uzivatel needs an id attribute that converts to a number; a missing attribute
            ' or non-numeric text throws here. Indexes start at 1, so a 1001st pilot overruns
            ' poleid.
            poleid(velikost_pole) = item.Attributes("id").Value
        Next
        Dim z As Single
        For z = 0 To velikost_pole - 1
            ' The query runs again on each pass, and (z) picks the z-th uzivatel in document
            ' order, which is the same order used for the count. For Each walks that node's
            ' children. Text or comment children match no field name but still run every default
            ' check below.
            For Each item As XmlNode In users_doc.SelectNodes("/sorgdata/uzivatel")(z)
                If item.Name = "id" Then databaze_uzivatel(z).id = item.InnerText
                If item.Name = "baterie" Then databaze_uzivatel(z).baterie = item.InnerText

                If item.Name = "frekvence" Then databaze_uzivatel(z).frekvence = item.InnerText
                If item.Name = "jmeno" Then databaze_uzivatel(z).jmeno = item.InnerText

                If item.Name = "model" Then databaze_uzivatel(z).jmenomodelu = item.InnerText
                ' The defaults are checked again after every child, so they appear after the first
                ' child and any later element with a matching name overwrites them. "333" survives
                ' only when the first child is a frekvence element whose value is not "2,4 GHz"
                ' and no kanal element follows it.
                If databaze_uzivatel(z).kanal = "" Then databaze_uzivatel(z).kanal = "333"
                If databaze_uzivatel(z).frekvence = "" Then databaze_uzivatel(z).frekvence = "2,4 GHz"
                ' Element order matters. While frekvence is "2,4 GHz", including the default set
                ' on the first child, both channels are forced to "00" and kanal elements are
                ' ignored. With children frekvence "35 MHz" then kanal "61", both channels become
                ' "61". With kanal "61" first, both stay "00".
                If databaze_uzivatel(z).frekvence = "2,4 GHz" Then
                    databaze_uzivatel(z).kanal = "00"
                    databaze_uzivatel(z).kanal2 = "00"
                Else
                    If item.Name = "kanal" Then databaze_uzivatel(z).kanal = item.InnerText
                    If item.Name = "kanal2" Then databaze_uzivatel(z).kanal2 = item.InnerText
                    ' A single-channel set uses the same channel for both fields. For example,
                    ' kanal "35" with no kanal2 gives kanal2 "35"; the "00" forced before the
                    ' frekvence element counts as no kanal2.
                    If databaze_uzivatel(z).kanal2 = "" Or databaze_uzivatel(z).kanal2 = "00" Then databaze_uzivatel(z).kanal2 = databaze_uzivatel(z).kanal
                End If


                If item.Name = "kanalps" Then databaze_uzivatel(z).kanalps = item.InnerText
                ' kanalps falls back to 0 when the file gives no value.
                If databaze_uzivatel(z).kanalps = "" Then databaze_uzivatel(z).kanalps = 0


                If item.Name = "kategorie" Then databaze_uzivatel(z).kategorie = item.InnerText

                If item.Name = "klub" Then databaze_uzivatel(z).klub = item.InnerText
                If item.Name = "stat" Then databaze_uzivatel(z).stat = item.InnerText
                If item.Name = "licencenat" Then databaze_uzivatel(z).licencenat = item.InnerText
                If item.Name = "licencefai" Then databaze_uzivatel(z).licencefai = item.InnerText
                If item.Name = "faiid" Then databaze_uzivatel(z).faiid = item.InnerText
                If item.Name = "motor" Then databaze_uzivatel(z).motor = item.InnerText
                If item.Name = "rozpeti" Then databaze_uzivatel(z).rozpeti = item.InnerText
                If item.Name = "vaha" Then databaze_uzivatel(z).vaha = item.InnerText
                If item.Name = "email" Then databaze_uzivatel(z).email = item.InnerText
                If item.Name = "zaplaceno" Then databaze_uzivatel(z).zaplaceno = item.InnerText

                ' Result elements map one-to-one onto fields by name. There are ten Z and ten PZ
                ' rounds, each with an opravny variant, plus three PF and three F values.
                If item.Name = "vysledek_z1" Then databaze_uzivatel(z).vysledek_Z1 = item.InnerText

                If item.Name = "vysledek_z2" Then databaze_uzivatel(z).vysledek_Z2 = item.InnerText
                If item.Name = "vysledek_z3" Then databaze_uzivatel(z).vysledek_Z3 = item.InnerText
                If item.Name = "vysledek_z4" Then databaze_uzivatel(z).vysledek_Z4 = item.InnerText
                If item.Name = "vysledek_z5" Then databaze_uzivatel(z).vysledek_Z5 = item.InnerText
                If item.Name = "vysledek_z6" Then databaze_uzivatel(z).vysledek_Z6 = item.InnerText
                If item.Name = "vysledek_z7" Then databaze_uzivatel(z).vysledek_Z7 = item.InnerText
                If item.Name = "vysledek_z8" Then databaze_uzivatel(z).vysledek_Z8 = item.InnerText
                If item.Name = "vysledek_z9" Then databaze_uzivatel(z).vysledek_Z9 = item.InnerText
                If item.Name = "vysledek_z10" Then databaze_uzivatel(z).vysledek_Z10 = item.InnerText

                If item.Name = "vysledek_pz1" Then databaze_uzivatel(z).vysledek_PZ1 = item.InnerText
                If item.Name = "vysledek_pz2" Then databaze_uzivatel(z).vysledek_PZ2 = item.InnerText
                If item.Name = "vysledek_pz3" Then databaze_uzivatel(z).vysledek_PZ3 = item.InnerText
                If item.Name = "vysledek_pz4" Then databaze_uzivatel(z).vysledek_PZ4 = item.InnerText
                If item.Name = "vysledek_pz5" Then databaze_uzivatel(z).vysledek_PZ5 = item.InnerText
                If item.Name = "vysledek_pz6" Then databaze_uzivatel(z).vysledek_PZ6 = item.InnerText
                If item.Name = "vysledek_pz7" Then databaze_uzivatel(z).vysledek_PZ7 = item.InnerText
                If item.Name = "vysledek_pz8" Then databaze_uzivatel(z).vysledek_PZ8 = item.InnerText
                If item.Name = "vysledek_pz9" Then databaze_uzivatel(z).vysledek_PZ9 = item.InnerText
                If item.Name = "vysledek_pz10" Then databaze_uzivatel(z).vysledek_PZ10 = item.InnerText

                If item.Name = "vysledek_z1_opravny" Then databaze_uzivatel(z).vysledek_Z1_opravny = item.InnerText

                If item.Name = "vysledek_z2_opravny" Then databaze_uzivatel(z).vysledek_Z2_opravny = item.InnerText
                If item.Name = "vysledek_z3_opravny" Then databaze_uzivatel(z).vysledek_Z3_opravny = item.InnerText
                If item.Name = "vysledek_z4_opravny" Then databaze_uzivatel(z).vysledek_Z4_opravny = item.InnerText
                If item.Name = "vysledek_z5_opravny" Then databaze_uzivatel(z).vysledek_Z5_opravny = item.InnerText
                If item.Name = "vysledek_z6_opravny" Then databaze_uzivatel(z).vysledek_Z6_opravny = item.InnerText
                If item.Name = "vysledek_z7_opravny" Then databaze_uzivatel(z).vysledek_Z7_opravny = item.InnerText
                If item.Name = "vysledek_z8_opravny" Then databaze_uzivatel(z).vysledek_Z8_opravny = item.InnerText
                If item.Name = "vysledek_z9_opravny" Then databaze_uzivatel(z).vysledek_Z9_opravny = item.InnerText
                If item.Name = "vysledek_z10_opravny" Then databaze_uzivatel(z).vysledek_Z10_opravny = item.InnerText

                If item.Name = "vysledek_pz1_opravny" Then databaze_uzivatel(z).vysledek_PZ1_opravny = item.InnerText
                If item.Name = "vysledek_pz2_opravny" Then databaze_uzivatel(z).vysledek_PZ2_opravny = item.InnerText
                If item.Name = "vysledek_pz3_opravny" Then databaze_uzivatel(z).vysledek_PZ3_opravny = item.InnerText
                If item.Name = "vysledek_pz4_opravny" Then databaze_uzivatel(z).vysledek_PZ4_opravny = item.InnerText
                If item.Name = "vysledek_pz5_opravny" Then databaze_uzivatel(z).vysledek_PZ5_opravny = item.InnerText

                If item.Name = "vysledek_pz6_opravny" Then databaze_uzivatel(z).vysledek_PZ6_opravny = item.InnerText
                If item.Name = "vysledek_pz7_opravny" Then databaze_uzivatel(z).vysledek_PZ7_opravny = item.InnerText
                If item.Name = "vysledek_pz8_opravny" Then databaze_uzivatel(z).vysledek_PZ8_opravny = item.InnerText
                If item.Name = "vysledek_pz9_opravny" Then databaze_uzivatel(z).vysledek_PZ9_opravny = item.InnerText
                If item.Name = "vysledek_pz10_opravny" Then databaze_uzivatel(z).vysledek_PZ10_opravny = item.InnerText

                If item.Name = "vysledek_pf1" Then databaze_uzivatel(z).vysledek_PF1 = item.InnerText
                If item.Name = "vysledek_pf2" Then databaze_uzivatel(z).vysledek_PF2 = item.InnerText
                If item.Name = "vysledek_pf3" Then databaze_uzivatel(z).vysledek_PF3 = item.InnerText


                If item.Name = "vysledek_f1" Then databaze_uzivatel(z).vysledek_F1 = item.InnerText
                If item.Name = "vysledek_f2" Then databaze_uzivatel(z).vysledek_F2 = item.InnerText
                If item.Name = "vysledek_f3" Then databaze_uzivatel(z).vysledek_F3 = item.InnerText

                ' veskupine has no default and stays empty when the element is absent.
                If item.Name = "veskupine" Then databaze_uzivatel(z).veskupine = item.InnerText
                ' Empty round results become "///", and so do their opravny counterparts and the F
                ' results. The PZ, PZ opravny and PF values below default to "0" instead. A
                ' uzivatel node with no child elements skips this loop entirely and stays empty.
                If databaze_uzivatel(z).vysledek_Z1 = "" Then databaze_uzivatel(z).vysledek_Z1 = "///"
                If databaze_uzivatel(z).vysledek_Z2 = "" Then databaze_uzivatel(z).vysledek_Z2 = "///"
                If databaze_uzivatel(z).vysledek_Z3 = "" Then databaze_uzivatel(z).vysledek_Z3 = "///"
                If databaze_uzivatel(z).vysledek_Z4 = "" Then databaze_uzivatel(z).vysledek_Z4 = "///"
                If databaze_uzivatel(z).vysledek_Z5 = "" Then databaze_uzivatel(z).vysledek_Z5 = "///"
                If databaze_uzivatel(z).vysledek_Z6 = "" Then databaze_uzivatel(z).vysledek_Z6 = "///"
                If databaze_uzivatel(z).vysledek_Z7 = "" Then databaze_uzivatel(z).vysledek_Z7 = "///"
                If databaze_uzivatel(z).vysledek_Z8 = "" Then databaze_uzivatel(z).vysledek_Z8 = "///"
                If databaze_uzivatel(z).vysledek_Z9 = "" Then databaze_uzivatel(z).vysledek_Z9 = "///"
                If databaze_uzivatel(z).vysledek_Z10 = "" Then databaze_uzivatel(z).vysledek_Z10 = "///"

                If databaze_uzivatel(z).vysledek_Z1_opravny = "" Then databaze_uzivatel(z).vysledek_Z1_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z2_opravny = "" Then databaze_uzivatel(z).vysledek_Z2_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z3_opravny = "" Then databaze_uzivatel(z).vysledek_Z3_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z4_opravny = "" Then databaze_uzivatel(z).vysledek_Z4_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z5_opravny = "" Then databaze_uzivatel(z).vysledek_Z5_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z6_opravny = "" Then databaze_uzivatel(z).vysledek_Z6_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z7_opravny = "" Then databaze_uzivatel(z).vysledek_Z7_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z8_opravny = "" Then databaze_uzivatel(z).vysledek_Z8_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z9_opravny = "" Then databaze_uzivatel(z).vysledek_Z9_opravny = "///"
                If databaze_uzivatel(z).vysledek_Z10_opravny = "" Then databaze_uzivatel(z).vysledek_Z10_opravny = "///"

                ' The PZ opravny values default to "0", while the Z opravny values above default
                ' to "///".
                If databaze_uzivatel(z).vysledek_PZ1_opravny = "" Then databaze_uzivatel(z).vysledek_PZ1_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ2_opravny = "" Then databaze_uzivatel(z).vysledek_PZ2_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ3_opravny = "" Then databaze_uzivatel(z).vysledek_PZ3_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ4_opravny = "" Then databaze_uzivatel(z).vysledek_PZ4_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ5_opravny = "" Then databaze_uzivatel(z).vysledek_PZ5_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ6_opravny = "" Then databaze_uzivatel(z).vysledek_PZ6_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ7_opravny = "" Then databaze_uzivatel(z).vysledek_PZ7_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ8_opravny = "" Then databaze_uzivatel(z).vysledek_PZ8_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ9_opravny = "" Then databaze_uzivatel(z).vysledek_PZ9_opravny = "0"
                If databaze_uzivatel(z).vysledek_PZ10_opravny = "" Then databaze_uzivatel(z).vysledek_PZ10_opravny = "0"

                ' Missing PZ results count as "0".
                If databaze_uzivatel(z).vysledek_PZ1 = "" Then databaze_uzivatel(z).vysledek_PZ1 = "0"
                If databaze_uzivatel(z).vysledek_PZ2 = "" Then databaze_uzivatel(z).vysledek_PZ2 = "0"
                If databaze_uzivatel(z).vysledek_PZ3 = "" Then databaze_uzivatel(z).vysledek_PZ3 = "0"
                If databaze_uzivatel(z).vysledek_PZ4 = "" Then databaze_uzivatel(z).vysledek_PZ4 = "0"
                If databaze_uzivatel(z).vysledek_PZ5 = "" Then databaze_uzivatel(z).vysledek_PZ5 = "0"
                If databaze_uzivatel(z).vysledek_PZ6 = "" Then databaze_uzivatel(z).vysledek_PZ6 = "0"
                If databaze_uzivatel(z).vysledek_PZ7 = "" Then databaze_uzivatel(z).vysledek_PZ7 = "0"
                If databaze_uzivatel(z).vysledek_PZ8 = "" Then databaze_uzivatel(z).vysledek_PZ8 = "0"
                If databaze_uzivatel(z).vysledek_PZ9 = "" Then databaze_uzivatel(z).vysledek_PZ9 = "0"
                If databaze_uzivatel(z).vysledek_PZ10 = "" Then databaze_uzivatel(z).vysledek_PZ10 = "0"

                ' Missing PF results count as "0", unlike the F results below, which default to
                ' "///".
                If databaze_uzivatel(z).vysledek_PF1 = "" Then databaze_uzivatel(z).vysledek_PF1 = "0"
                If databaze_uzivatel(z).vysledek_PF2 = "" Then databaze_uzivatel(z).vysledek_PF2 = "0"
                If databaze_uzivatel(z).vysledek_PF3 = "" Then databaze_uzivatel(z).vysledek_PF3 = "0"

                If databaze_uzivatel(z).vysledek_F1 = "" Then databaze_uzivatel(z).vysledek_F1 = "///"
                If databaze_uzivatel(z).vysledek_F2 = "" Then databaze_uzivatel(z).vysledek_F2 = "///"
                If databaze_uzivatel(z).vysledek_F3 = "" Then databaze_uzivatel(z).vysledek_F3 = "///"

            Next
        Next

        ' Walks only the slots filled by this load, so stale entries beyond velikost_pole cannot
        ' appear.
        Dim y As Single
        For y = 0 To velikost_pole - 1
            ' The id tested here comes from the id child element, not from the attribute read in
            ' the counting loop. A pilot without an id element greater than 0 stays in the array
            ' but gets no row. When that happens, later list rows no longer match array indexes.
            If databaze_uzivatel(y).id > 0 Then ListBox1_databaze.Items.Add(databaze_uzivatel(y).jmeno)
        Next

        ' vyberindex must lie between -1 and Count - 1, or setting SelectedIndex throws. The guard
        ' skips selection only when nothing was listed.
        If ListBox1_databaze.Items.Count > 0 Then ListBox1_databaze.SelectedIndex = vyberindex
        ' Runs after the list has been filled and the row selected, so it sees this load's items
        ' and selection.
        vyselektovat_pouzite()
        ' The caption appends the number of listed pilots, not the number of uzivatel elements.
        ' For example, 12 listed names give the text of loader.lng_usrlist followed by "(12)".
        GroupBox2.Text = loader.lng_usrlist & "(" & ListBox1_databaze.Items.Count & ")"


    End Sub


#End Region
End Class
