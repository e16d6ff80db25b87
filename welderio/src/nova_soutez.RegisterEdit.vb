' Lets the user move entries from a database list into a competitor list and edit or create
' records in the local users XML file. The shared mode string in loader.Label3.Text ("nova" or
' "include") picks what a double-click on the database list does and what happens when the form
' closes. Selecting a database entry copies the matching databaze_uzivatel record into the edit
' fields and rebuilds the channel lists for that record's frequency band. Button9 overwrites the
' record with the ID in the ID field, and Button10 creates a record under a new ID taken from an
' INI counter. Both write one field at a time through savedoXML and then reload the users with
' nacti_z_xml_uzivatele(0). vyselektovat_pouzite keeps the two lists disjoint and updates the
' count and the buttons that depend on the competitor list being non-empty.
Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Removes from ListBox1_databaze every name that already appears in ListBox_Seznam_zavodniku.
    ''' A competitor entry ending in "*" is compared without its last two characters. For example
    ''' "ABC *" matches the database entry "ABC". It then refreshes the group box title and the
    ''' button states.
    ''' </summary>
    Private Sub vyselektovat_pouzite()
200:


        ' The For bounds are evaluated once at loop entry. After a RemoveAt, the jump back to
        ' label 200 restarts both loops, so j never indexes past the shortened list. The method
        ' finishes only after a full pass removes nothing.
        For i = 0 To ListBox_Seznam_zavodniku.Items.Count - 1
            For j = 0 To ListBox1_databaze.Items.Count - 1
                Dim jm As String = ListBox_Seznam_zavodniku.Items.Item(i)
                ' Mid with only a start position of Len(jm) returns the last character, so this
                ' tests whether the entry ends with the marker.
                If Mid(jm, Len(jm)) = "*" Then
                    ' Cuts two characters: the "*" and the character before it, normally a
                    ' separator space. If the marker is written differently, the name will not
                    ' match and the database entry stays in the list.
                    jm = Mid(ListBox_Seznam_zavodniku.Items.Item(i), 1, Len(ListBox_Seznam_zavodniku.Items.Item(i)) - 2)
                Else
                    jm = ListBox_Seznam_zavodniku.Items.Item(i)
                End If


                ' The comparison is an exact string match against the database item. A difference
                ' in case or spacing leaves the entry in the database list.
                If jm = ListBox1_databaze.Items.Item(j) Then
                    ListBox1_databaze.Items.RemoveAt(j)
                    ' Restarting is needed because the removal shifted every later index down by
                    ' one.
                    GoTo 200
                End If
            Next
        Next

        ' The title shows the competitor count in brackets. With three competitors it becomes
        ' loader.lng_newusr followed by " (3)".
        GroupBox3.Text = loader.lng_newusr & " (" & ListBox_Seznam_zavodniku.Items.Count & ")"
        ' btnhotovo and Button2 are enabled only while at least one competitor is listed. An empty
        ' competitor list disables both.
        If ListBox_Seznam_zavodniku.Items.Count > 0 Then
            btnhotovo.Enabled = True
            Button2.Enabled = True
        Else
            btnhotovo.Enabled = False
            Button2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Double-click behaviour depends on the mode string. In "nova" mode it calls posun_doleva, in
    ''' "include" mode it calls includni_do_souteze, and with any other value it does nothing.
    ''' </summary>
    Private Sub ListBox1_databaze_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1_databaze.DoubleClick
        If loader.Label3.Text = "nova" Then
            posun_doleva()
        ElseIf loader.Label3.Text = "include" Then
            includni_do_souteze()
        End If
    End Sub


    ''' <summary>
    ''' Selecting an entry enables Button9 and Button8, which Button7 disables again. The record is
    ''' found by name, not by ID. If several records share the selected name, each is copied in turn
    ''' and the last match is what stays in the fields.
    ''' </summary>
    Private Sub ListBox1_databaze_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1_databaze.SelectedIndexChanged
        Button9.Enabled = True
        Button8.Enabled = True

        For i = 0 To databaze_uzivatel.Count - 1
            If databaze_uzivatel(i).jmeno = ListBox1_databaze.SelectedItem Then
                TextBox1_database_jmeno.Text = databaze_uzivatel(i).jmeno
                TextBox1_database_klub.Text = (databaze_uzivatel(i).klub)
                TextBox1_database_stat.Text = (databaze_uzivatel(i).stat)

                TextBox1_database_licence.Text = (databaze_uzivatel(i).licencenat)

                ' The frequency is selected by item text. The category is selected by position, so
                ' the stored kategorie must be a valid index into ComboBox2_database_kategorie.
                ComboBox1__database_modul.SelectedItem = databaze_uzivatel(i).frekvence
                ComboBox2_database_kategorie.SelectedIndex = databaze_uzivatel(i).kategorie
                TextBox1_database_model.Text = (databaze_uzivatel(i).jmenomodelu)
                TextBox1_database_motor.Text = (databaze_uzivatel(i).motor)
                TextBox1_database_vaha.Text = (databaze_uzivatel(i).vaha)
                TextBox1_database_rozpeti.Text = (databaze_uzivatel(i).rozpeti)
                TextBox1_database_baterie.Text = (databaze_uzivatel(i).baterie)

                ' The ID field is what Button9 later uses to decide which XML record to overwrite.
                ' It must hold the loaded record's id before saving.
                TextBox1_database_ID.Text = databaze_uzivatel(i).id
                TextBox1_database_email.Text = databaze_uzivatel(i).email

                ' Both channel combo boxes are cleared and refilled for the record's band before
                ' SelectedItem is set, because the stored channel can only be selected if it is in
                ' the list. For 35 MHz the list is 61 to 80, which is 20 entries.
                If databaze_uzivatel(i).frekvence = "35 MHz" Then
                    ComboBox_database_kanal.Items.Clear()
                    ComboBox_database_kanal.Items.Add("61")
                    ComboBox_database_kanal.Items.Add("62")
                    ComboBox_database_kanal.Items.Add("63")
                    ComboBox_database_kanal.Items.Add("64")
                    ComboBox_database_kanal.Items.Add("65")
                    ComboBox_database_kanal.Items.Add("66")
                    ComboBox_database_kanal.Items.Add("67")
                    ComboBox_database_kanal.Items.Add("68")
                    ComboBox_database_kanal.Items.Add("69")
                    ComboBox_database_kanal.Items.Add("70")
                    ComboBox_database_kanal.Items.Add("71")
                    ComboBox_database_kanal.Items.Add("72")
                    ComboBox_database_kanal.Items.Add("73")
                    ComboBox_database_kanal.Items.Add("74")
                    ComboBox_database_kanal.Items.Add("75")
                    ComboBox_database_kanal.Items.Add("76")
                    ComboBox_database_kanal.Items.Add("77")
                    ComboBox_database_kanal.Items.Add("78")
                    ComboBox_database_kanal.Items.Add("79")
                    ComboBox_database_kanal.Items.Add("80")
                    ' If the stored kanal is not one of the listed strings, no matching item
                    ' exists. Values must be stored in the same two-digit text form.
                    ComboBox_database_kanal.SelectedItem = (databaze_uzivatel(i).kanal)

                    ComboBox_database_kanal2.Items.Clear()
                    ComboBox_database_kanal2.Items.Add("61")
                    ComboBox_database_kanal2.Items.Add("62")
                    ComboBox_database_kanal2.Items.Add("63")
                    ComboBox_database_kanal2.Items.Add("64")
                    ComboBox_database_kanal2.Items.Add("65")
                    ComboBox_database_kanal2.Items.Add("66")
                    ComboBox_database_kanal2.Items.Add("67")
                    ComboBox_database_kanal2.Items.Add("68")
                    ComboBox_database_kanal2.Items.Add("69")
                    ComboBox_database_kanal2.Items.Add("70")
                    ComboBox_database_kanal2.Items.Add("71")
                    ComboBox_database_kanal2.Items.Add("72")
                    ComboBox_database_kanal2.Items.Add("73")
                    ComboBox_database_kanal2.Items.Add("74")
                    ComboBox_database_kanal2.Items.Add("75")
                    ComboBox_database_kanal2.Items.Add("76")
                    ComboBox_database_kanal2.Items.Add("77")
                    ComboBox_database_kanal2.Items.Add("78")
                    ComboBox_database_kanal2.Items.Add("79")
                    ComboBox_database_kanal2.Items.Add("80")
                    ComboBox_database_kanal2.SelectedItem = (databaze_uzivatel(i).kanal2)


                End If
                ' For 40 MHz the list has 22 entries: 50 to 59, then 81 to 92. Channels 60 to 80
                ' are not offered.
                If databaze_uzivatel(i).frekvence = "40 MHz" Then
                    ComboBox_database_kanal.Items.Clear()
                    ComboBox_database_kanal.Items.Add("50")
                    ComboBox_database_kanal.Items.Add("51")
                    ComboBox_database_kanal.Items.Add("52")
                    ComboBox_database_kanal.Items.Add("53")
                    ComboBox_database_kanal.Items.Add("54")
                    ComboBox_database_kanal.Items.Add("55")
                    ComboBox_database_kanal.Items.Add("56")
                    ComboBox_database_kanal.Items.Add("57")
                    ComboBox_database_kanal.Items.Add("58")
                    ComboBox_database_kanal.Items.Add("59")
                    ComboBox_database_kanal.Items.Add("81")
                    ComboBox_database_kanal.Items.Add("82")
                    ComboBox_database_kanal.Items.Add("83")
                    ComboBox_database_kanal.Items.Add("84")
                    ComboBox_database_kanal.Items.Add("85")
                    ComboBox_database_kanal.Items.Add("86")
                    ComboBox_database_kanal.Items.Add("87")
                    ComboBox_database_kanal.Items.Add("88")
                    ComboBox_database_kanal.Items.Add("89")
                    ComboBox_database_kanal.Items.Add("90")
                    ComboBox_database_kanal.Items.Add("91")
                    ComboBox_database_kanal.Items.Add("92")
                    ComboBox_database_kanal.SelectedItem = databaze_uzivatel(i).kanal

                    ComboBox_database_kanal2.Items.Clear()
                    ComboBox_database_kanal2.Items.Add("50")
                    ComboBox_database_kanal2.Items.Add("51")
                    ComboBox_database_kanal2.Items.Add("52")
                    ComboBox_database_kanal2.Items.Add("53")
                    ComboBox_database_kanal2.Items.Add("54")
                    ComboBox_database_kanal2.Items.Add("55")
                    ComboBox_database_kanal2.Items.Add("56")
                    ComboBox_database_kanal2.Items.Add("57")
                    ComboBox_database_kanal2.Items.Add("58")
                    ComboBox_database_kanal2.Items.Add("59")
                    ComboBox_database_kanal2.Items.Add("81")
                    ComboBox_database_kanal2.Items.Add("82")
                    ComboBox_database_kanal2.Items.Add("83")
                    ComboBox_database_kanal2.Items.Add("84")
                    ComboBox_database_kanal2.Items.Add("85")
                    ComboBox_database_kanal2.Items.Add("86")
                    ComboBox_database_kanal2.Items.Add("87")
                    ComboBox_database_kanal2.Items.Add("88")
                    ComboBox_database_kanal2.Items.Add("89")
                    ComboBox_database_kanal2.Items.Add("90")
                    ComboBox_database_kanal2.Items.Add("91")
                    ComboBox_database_kanal2.Items.Add("92")
                    ComboBox_database_kanal2.SelectedItem = databaze_uzivatel(i).kanal2
                End If
                ' For 72 MHz the list is 11 to 60, which is 50 entries. This range overlaps the 40
                ' MHz values 50 to 59.
                If databaze_uzivatel(i).frekvence = "72 MHz" Then
                    ComboBox_database_kanal.Items.Clear()
                    ComboBox_database_kanal.Items.Add("11")
                    ComboBox_database_kanal.Items.Add("12")
                    ComboBox_database_kanal.Items.Add("13")
                    ComboBox_database_kanal.Items.Add("14")
                    ComboBox_database_kanal.Items.Add("15")
                    ComboBox_database_kanal.Items.Add("16")
                    ComboBox_database_kanal.Items.Add("17")
                    ComboBox_database_kanal.Items.Add("18")
                    ComboBox_database_kanal.Items.Add("19")
                    ComboBox_database_kanal.Items.Add("20")
                    ComboBox_database_kanal.Items.Add("21")
                    ComboBox_database_kanal.Items.Add("22")
                    ComboBox_database_kanal.Items.Add("23")
                    ComboBox_database_kanal.Items.Add("24")
                    ComboBox_database_kanal.Items.Add("25")
                    ComboBox_database_kanal.Items.Add("26")
                    ComboBox_database_kanal.Items.Add("27")
                    ComboBox_database_kanal.Items.Add("28")
                    ComboBox_database_kanal.Items.Add("29")
                    ComboBox_database_kanal.Items.Add("30")
                    ComboBox_database_kanal.Items.Add("31")
                    ComboBox_database_kanal.Items.Add("32")
                    ComboBox_database_kanal.Items.Add("33")
                    ComboBox_database_kanal.Items.Add("34")
                    ComboBox_database_kanal.Items.Add("35")
                    ComboBox_database_kanal.Items.Add("36")
                    ComboBox_database_kanal.Items.Add("37")
                    ComboBox_database_kanal.Items.Add("38")
                    ComboBox_database_kanal.Items.Add("39")
                    ComboBox_database_kanal.Items.Add("40")
                    ComboBox_database_kanal.Items.Add("41")
                    ComboBox_database_kanal.Items.Add("42")
                    ComboBox_database_kanal.Items.Add("43")
                    ComboBox_database_kanal.Items.Add("44")
                    ComboBox_database_kanal.Items.Add("45")
                    ComboBox_database_kanal.Items.Add("46")
                    ComboBox_database_kanal.Items.Add("47")
                    ComboBox_database_kanal.Items.Add("48")
                    ComboBox_database_kanal.Items.Add("49")
                    ComboBox_database_kanal.Items.Add("50")
                    ComboBox_database_kanal.Items.Add("51")
                    ComboBox_database_kanal.Items.Add("52")
                    ComboBox_database_kanal.Items.Add("53")
                    ComboBox_database_kanal.Items.Add("54")
                    ComboBox_database_kanal.Items.Add("55")
                    ComboBox_database_kanal.Items.Add("56")
                    ComboBox_database_kanal.Items.Add("57")
                    ComboBox_database_kanal.Items.Add("58")
                    ComboBox_database_kanal.Items.Add("59")
                    ComboBox_database_kanal.Items.Add("60")
                    ComboBox_database_kanal.SelectedItem = databaze_uzivatel(i).kanal

                    ComboBox_database_kanal2.Items.Clear()
                    ComboBox_database_kanal2.Items.Add("11")
                    ComboBox_database_kanal2.Items.Add("12")
                    ComboBox_database_kanal2.Items.Add("13")
                    ComboBox_database_kanal2.Items.Add("14")
                    ComboBox_database_kanal2.Items.Add("15")
                    ComboBox_database_kanal2.Items.Add("16")
                    ComboBox_database_kanal2.Items.Add("17")
                    ComboBox_database_kanal2.Items.Add("18")
                    ComboBox_database_kanal2.Items.Add("19")
                    ComboBox_database_kanal2.Items.Add("20")
                    ComboBox_database_kanal2.Items.Add("21")
                    ComboBox_database_kanal2.Items.Add("22")
                    ComboBox_database_kanal2.Items.Add("23")
                    ComboBox_database_kanal2.Items.Add("24")
                    ComboBox_database_kanal2.Items.Add("25")
                    ComboBox_database_kanal2.Items.Add("26")
                    ComboBox_database_kanal2.Items.Add("27")
                    ComboBox_database_kanal2.Items.Add("28")
                    ComboBox_database_kanal2.Items.Add("29")
                    ComboBox_database_kanal2.Items.Add("30")
                    ComboBox_database_kanal2.Items.Add("31")
                    ComboBox_database_kanal2.Items.Add("32")
                    ComboBox_database_kanal2.Items.Add("33")
                    ComboBox_database_kanal2.Items.Add("34")
                    ComboBox_database_kanal2.Items.Add("35")
                    ComboBox_database_kanal2.Items.Add("36")
                    ComboBox_database_kanal2.Items.Add("37")
                    ComboBox_database_kanal2.Items.Add("38")
                    ComboBox_database_kanal2.Items.Add("39")
                    ComboBox_database_kanal2.Items.Add("40")
                    ComboBox_database_kanal2.Items.Add("41")
                    ComboBox_database_kanal2.Items.Add("42")
                    ComboBox_database_kanal2.Items.Add("43")
                    ComboBox_database_kanal2.Items.Add("44")
                    ComboBox_database_kanal2.Items.Add("45")
                    ComboBox_database_kanal2.Items.Add("46")
                    ComboBox_database_kanal2.Items.Add("47")
                    ComboBox_database_kanal2.Items.Add("48")
                    ComboBox_database_kanal2.Items.Add("49")
                    ComboBox_database_kanal2.Items.Add("50")
                    ComboBox_database_kanal2.Items.Add("51")
                    ComboBox_database_kanal2.Items.Add("52")
                    ComboBox_database_kanal2.Items.Add("53")
                    ComboBox_database_kanal2.Items.Add("54")
                    ComboBox_database_kanal2.Items.Add("55")
                    ComboBox_database_kanal2.Items.Add("56")
                    ComboBox_database_kanal2.Items.Add("57")
                    ComboBox_database_kanal2.Items.Add("58")
                    ComboBox_database_kanal2.Items.Add("59")
                    ComboBox_database_kanal2.Items.Add("60")
                    ComboBox_database_kanal2.SelectedItem = databaze_uzivatel(i).kanal2

                End If

                ' The frequency text must match exactly, including the comma in "2,4 GHz". This
                ' band offers only the channel "00". If frekvence matches none of the four bands,
                ' both channel lists keep whatever the previous selection or Button7 left in them.
                If databaze_uzivatel(i).frekvence = "2,4 GHz" Then
                    ComboBox_database_kanal.Items.Clear()
                    ComboBox_database_kanal.Items.Add("00")
                    ComboBox_database_kanal.SelectedItem = databaze_uzivatel(i).kanal

                    ComboBox_database_kanal2.Items.Clear()
                    ComboBox_database_kanal2.Items.Add("00")
                    ComboBox_database_kanal2.SelectedItem = databaze_uzivatel(i).kanal2
                End If


                ' The two combo boxes are always set to opposite indexes. kanalps "0" gives ps1
                ' index 0 and ps2 index 1, and any other value swaps them. Saving stores ps1's
                ' SelectedIndex as kanalps, so a value of 0 or 1 round-trips.
                If databaze_uzivatel(i).kanalps = "0" Then
                    ComboBox_database_kanal_ps1.SelectedIndex = 0 : ComboBox_database_kanal_ps2.SelectedIndex = 1
                Else
                    ComboBox_database_kanal_ps1.SelectedIndex = 1 : ComboBox_database_kanal_ps2.SelectedIndex = 0
                End If

            End If

        Next


    End Sub


    ''' <summary>
    ''' Resets the edit fields for entering a new record. Button9 and Button8 stay disabled until a
    ''' database entry is selected again, so a cleared form cannot be saved over an existing ID
    ''' through Button9.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Button9.Enabled = False
        Button8.Enabled = False

        TextBox1_database_jmeno.Text = ""
        TextBox1_database_baterie.Text = ""
        TextBox1_database_ID.Text = ""
        TextBox1_database_klub.Text = ""
        TextBox1_database_stat.Text = ""
        TextBox1_database_licence.Text = ""
        TextBox1_database_model.Text = ""
        TextBox1_database_motor.Text = ""
        TextBox1_database_rozpeti.Text = ""
        TextBox1_database_vaha.Text = ""
        TextBox1_database_email.Text = ""
        ' Defaults: frequency item 0 and category item 2. Each channel list holds only "00",
        ' selected, so a new record saved through Button10 gets "00" for both channels unless the
        ' frequency is changed elsewhere.
        ComboBox1__database_modul.SelectedIndex = 0
        ComboBox2_database_kategorie.SelectedIndex = 2
        ComboBox_database_kanal.Items.Clear()
        ComboBox_database_kanal.Items.Add("00")
        ComboBox_database_kanal.SelectedIndex = 0
        ComboBox_database_kanal2.Items.Clear()
        ComboBox_database_kanal2.Items.Add("00")
        ComboBox_database_kanal2.SelectedIndex = 0

        ' Matches the kanalps "0" layout used when loading, with ps1 index 0 and ps2 index 1.
        ComboBox_database_kanal_ps1.SelectedIndex = 0
        ComboBox_database_kanal_ps2.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Overwrites the record whose ID is in the ID field with the current field values. It writes
    ''' only when the active XML file is local_users_cz.xml, and it refuses an empty name.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        If aktivnixml <> "local_users_cz.xml" Then
            MsgBox(loader.lng_cannotsavehere, MsgBoxStyle.OkOnly)
        Else
            If TextBox1_database_jmeno.Text = "" Then
                MsgBox(loader.lng_cannotempty, MsgBoxStyle.Critical)
            Else
                ' The ID text is converted implicitly to Single, so the field must hold a number.
                ' After a selection it holds the stored id of the loaded record.
                Dim k As Single = TextBox1_database_ID.Text
                If MsgBox(loader.lng_realyrewrite & TextBox1_database_jmeno.Text & " ?!", MsgBoxStyle.YesNo, "POZOR!") = vbYes Then
                    ' Each field is written by its own call keyed by k. Only the final call, for
                    ' id, passes True as the fourth argument, so that argument's effect comes
                    ' after all other fields are written.
                    savedoXML(k, "jmeno", TextBox1_database_jmeno.Text, False)
                    savedoXML(k, "klub", TextBox1_database_klub.Text, False)
                    savedoXML(k, "stat", TextBox1_database_stat.Text, False)

                    savedoXML(k, "licencenat", TextBox1_database_licence.Text, False)

                    savedoXML(k, "frekvence", ComboBox1__database_modul.SelectedItem, False)
                    savedoXML(k, "kanal", ComboBox_database_kanal.SelectedItem, False)
                    savedoXML(k, "kanal2", ComboBox_database_kanal2.SelectedItem, False)
                    ' kanalps is saved as ps1's index, and kategorie as the category index,
                    ' matching how the selection handler reads them back.
                    savedoXML(k, "kanalps", ComboBox_database_kanal_ps1.SelectedIndex, False)
                    savedoXML(k, "kategorie", ComboBox2_database_kategorie.SelectedIndex, False)
                    savedoXML(k, "model", TextBox1_database_model.Text, False)
                    savedoXML(k, "motor", TextBox1_database_motor.Text, False)
                    ' Every overwrite resets zaplaceno to "False" and veskupine to "0", whatever
                    ' the record held before.
                    savedoXML(k, "zaplaceno", "False", False)
                    savedoXML(k, "vaha", TextBox1_database_vaha.Text, False)
                    savedoXML(k, "rozpeti", TextBox1_database_rozpeti.Text, False)
                    savedoXML(k, "baterie", TextBox1_database_baterie.Text, False)
                    savedoXML(k, "veskupine", "0", False)
                    savedoXML(k, "email", TextBox1_database_email.Text, False)
                    savedoXML(k, "id", TextBox1_database_ID.Text, True)
                End If
                ' The reload runs whether the user confirmed or declined, so the lists always
                ' reflect the file afterwards.
                nacti_z_xml_uzivatele(0)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Creates a new record from the edit fields under a fresh ID. It writes only into
    ''' local_users_cz.xml. A name that already exists in databaze_uzivatel is rejected, and the
    ''' check is an exact string match.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If aktivnixml <> "local_users_cz.xml" Then
            MsgBox(loader.lng_cannotsavehere, MsgBoxStyle.OkOnly)
        Else
            For i = 0 To databaze_uzivatel.Count - 1
                ' A duplicate name jumps to konek, which still reloads the user list. Declining
                ' the confirmation below exits without reloading.
                If databaze_uzivatel(i).jmeno = TextBox1_database_jmeno.Text Then MsgBox(loader.lng_allreadyexist, MsgBoxStyle.Critical) : GoTo konek
            Next
            If MsgBox(loader.lng_createnewuser & TextBox1_database_jmeno.Text & " ?!", MsgBoxStyle.YesNo, "POZOR!") = vbYes Then
                ' The counter is read from the base section of default_data.ini and defaults to
                ' "50" when the key is missing. The first new record in that case gets ID 51.
                Dim k As Single = INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", "base", "autoincrement", "50")
                k += 1
                ' The incremented counter is written back before any XML field is saved. The ID is
                ' used up even if the later writes fail, and two new records never share an ID
                ' from this counter.
                INIWrite(loader.startuppath & loader.fileseparator & "default_data.ini", "base", "autoincrement", k)
                ' The new ID is placed in the ID field, which the final savedoXML call stores as
                ' the record's id.
                TextBox1_database_ID.Text = k
                savedoXML(k, "jmeno", TextBox1_database_jmeno.Text, False)
                savedoXML(k, "klub", TextBox1_database_klub.Text, False)
                savedoXML(k, "stat", TextBox1_database_stat.Text, False)
                savedoXML(k, "licencenat", TextBox1_database_licence.Text, False)

                savedoXML(k, "frekvence", ComboBox1__database_modul.SelectedItem, False)
                savedoXML(k, "kanal", ComboBox_database_kanal.SelectedItem, False)
                savedoXML(k, "kanal2", ComboBox_database_kanal2.SelectedItem, False)
                savedoXML(k, "kanalps", ComboBox_database_kanal_ps1.SelectedIndex, False)
                savedoXML(k, "kategorie", ComboBox2_database_kategorie.SelectedIndex, False)



                savedoXML(k, "model", TextBox1_database_model.Text, False)
                savedoXML(k, "motor", TextBox1_database_motor.Text, False)
                savedoXML(k, "vaha", TextBox1_database_vaha.Text, False)
                ' New records start with zaplaceno "False" and veskupine "0", the same values
                ' Button9 forces on overwrite.
                savedoXML(k, "zaplaceno", "False", False)
                savedoXML(k, "rozpeti", TextBox1_database_rozpeti.Text, False)
                savedoXML(k, "baterie", TextBox1_database_baterie.Text, False)
                savedoXML(k, "veskupine", "0", False)
                savedoXML(k, "email", TextBox1_database_email.Text, False)
                savedoXML(k, "id", TextBox1_database_ID.Text, True)

            Else
                ' Declining leaves both the INI counter and the XML file unchanged.
                Exit Sub
            End If
        End If
' Reached after a successful create and after a rejected duplicate name. Both paths refresh the
' list from the XML file.
konek:
        nacti_z_xml_uzivatele(0)
    End Sub

    ''' <summary>
    ''' What closing does depends on the mode. In "include" mode the competitors are reloaded into
    ''' core and core.je_treba_znova_rozlosovat is set to True, so core sees the changed list. In
    ''' any other mode the loader form is shown again.
    ''' </summary>
    Private Sub nova_soutez_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed

        If loader.Label3.Text = "include" Then
            core.load_zavodniku_XML_click(0)
            core.je_treba_znova_rozlosovat = True
        Else
            loader.Show()
        End If

    End Sub

End Class
