' Fills the channel pickers on this form, downloads a roster into sorg_users_cz.xml, and creates a
' new _soutez.xml file by copying an existing one. Choosing a band in ComboBox1__database_modul
' refills both channel boxes, and the two ps boxes are kept on opposite entries. Button6 fetches
' the roster for the chosen country and rebuilds the roster file, taking ids from the
' autoincrement counter in default_data.ini. It then reloads the user list by setting aktivnixml
' and calling nacti_z_xml_uzivatele, the same pair Button11 and Button12 use to switch rosters.
' Button15 turns the typed description into an identifier with RemoveDiacriticMarks, copies the
' file picked in ComboBox1 under that name and edits the copy.
Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Net

Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each known band refills kanal and kanal2 with the same list and selects its first entry. Any
    ''' other SelectedItem leaves both lists as they were. The comparison is an Object-to-String
    ''' equality on the selected item, so the text must match exactly, including "2,4 GHz" with its
    ''' comma.
    ''' </summary>
    Private Sub ComboBox1__database_modul_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1__database_modul.SelectedIndexChanged

        ' 36 entries. They are not in numeric order: 281 and 282 come before 182–191.
        ' SelectedIndex 0 therefore always picks "4".
        If ComboBox1__database_modul.SelectedItem = "35 MHz" Then
            ' Clearing before adding keeps the lists from growing each time the band changes.
            ' Without it, switching 35 → 40 → 35 MHz would leave 36 + 22 + 36 entries.
            ComboBox_database_kanal.Items.Clear()
            ComboBox_database_kanal.Items.Add("4")
            ComboBox_database_kanal.Items.Add("9")
            ComboBox_database_kanal.Items.Add("14")
            ComboBox_database_kanal.Items.Add("24")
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
            ComboBox_database_kanal.Items.Add("281")
            ComboBox_database_kanal.Items.Add("282")
            ComboBox_database_kanal.Items.Add("182")
            ComboBox_database_kanal.Items.Add("183")
            ComboBox_database_kanal.Items.Add("184")
            ComboBox_database_kanal.Items.Add("185")
            ComboBox_database_kanal.Items.Add("186")
            ComboBox_database_kanal.Items.Add("187")
            ComboBox_database_kanal.Items.Add("188")
            ComboBox_database_kanal.Items.Add("189")
            ComboBox_database_kanal.Items.Add("190")
            ComboBox_database_kanal.Items.Add("191")
            ' Setting the index raises ComboBox_database_kanal_SelectedIndexChanged, whose handler
            ' does nothing.
            ComboBox_database_kanal.SelectedIndex = 0

            ComboBox_database_kanal2.Items.Clear()
            ComboBox_database_kanal2.Items.Add("4")
            ComboBox_database_kanal2.Items.Add("9")
            ComboBox_database_kanal2.Items.Add("14")
            ComboBox_database_kanal2.Items.Add("24")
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
            ComboBox_database_kanal2.Items.Add("281")
            ComboBox_database_kanal2.Items.Add("282")
            ComboBox_database_kanal2.Items.Add("182")
            ComboBox_database_kanal2.Items.Add("183")
            ComboBox_database_kanal2.Items.Add("184")
            ComboBox_database_kanal2.Items.Add("185")
            ComboBox_database_kanal2.Items.Add("186")
            ComboBox_database_kanal2.Items.Add("187")
            ComboBox_database_kanal2.Items.Add("188")
            ComboBox_database_kanal2.Items.Add("189")
            ComboBox_database_kanal2.Items.Add("190")
            ComboBox_database_kanal2.Items.Add("191")
            ComboBox_database_kanal2.SelectedIndex = 0

        End If

        ' 22 entries: 50–59 and then 81–92.
        If ComboBox1__database_modul.SelectedItem = "40 MHz" Then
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
            ComboBox_database_kanal.SelectedIndex = 0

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
            ComboBox_database_kanal2.SelectedIndex = 0
        End If


        ' 50 entries, 11 through 60 in order.
        If ComboBox1__database_modul.SelectedItem = "72 MHz" Then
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
            ComboBox_database_kanal.SelectedIndex = 0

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
            ComboBox_database_kanal2.SelectedIndex = 0

        End If

        ' A single "00" entry, so both boxes end up holding only that value.
        If ComboBox1__database_modul.SelectedItem = "2,4 GHz" Then
            ComboBox_database_kanal.Items.Clear()
            ComboBox_database_kanal.Items.Add("00")
            ComboBox_database_kanal.SelectedIndex = 0
            ComboBox_database_kanal2.Items.Clear()
            ComboBox_database_kanal2.Items.Add("00")
            ComboBox_database_kanal2.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Raised whenever the band handler resets the index to 0. It takes no action.
    ''' </summary>
    Private Sub ComboBox_database_kanal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_database_kanal.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Keeps ps1 and ps2 on opposite entries. This assumes ps2 has at least two items, or index 1
    ''' is out of range. The handlers call each other but settle: ps1 = 0 sets ps2 = 1, then ps2's
    ''' handler sets ps1 to 0, which is unchanged and raises no further event.
    ''' </summary>
    Private Sub ComboBox_database_kanal_ps1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_database_kanal_ps1.SelectedIndexChanged

        ' Index 0 maps to 1. Every other index, including −1 after a clear, maps the other box to
        ' 0.
        If ComboBox_database_kanal_ps1.SelectedIndex = 0 Then
            ComboBox_database_kanal_ps2.SelectedIndex = 1
        Else
            ComboBox_database_kanal_ps2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the ps1 handler with the same two-item assumption. ps2 = 1 sets ps1 = 0, and ps1's
    ''' handler then sets ps2 to 1, already its value, so the chain ends.
    ''' </summary>
    Private Sub ComboBox_database_kanal_ps2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_database_kanal_ps2.SelectedIndexChanged

        If ComboBox_database_kanal_ps2.SelectedIndex = 0 Then
            ComboBox_database_kanal_ps1.SelectedIndex = 1
        Else
            ComboBox_database_kanal_ps1.SelectedIndex = 0
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' Paired with the call after the loop. Any new exit path in between must make that call as
        ' well; a failure on the way (network, HTTP status, a reply without STARTHERE) makes it at
        ' selhani.
        On Error GoTo selhani
        ' Marks the loader as busy. Both the success path below and selhani reset it to False.
        loader.thread_pracuji(True)

        ' These headers and credentials go on the shared web object. The request actually sent is
        ' myWebRequest5, which gets its own proxy and credentials on the next lines.
        web.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
        web.Headers.Add(HttpRequestHeader.UserAgent, "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1)")
        web.Proxy = New WebProxy
        web.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
        web.Credentials = System.Net.CredentialCache.DefaultCredentials

        ' The URL is the base address typed in rseuserlist plus the selected country. If
        ' vyberstatu has no selection, ToString throws and control goes to selhani.
        Dim myWebRequest5 As System.Net.WebRequest = System.Net.WebRequest.Create(rseuserlist.Text + "/listfunction.php?country=" + vyberstatu.SelectedItem.ToString)
        myWebRequest5.Proxy = New WebProxy
        myWebRequest5.Proxy.Credentials = System.Net.CredentialCache.DefaultCredentials
        myWebRequest5.Credentials = System.Net.CredentialCache.DefaultCredentials
        ' An HTTP error status or a network failure throws here as a WebException, before the
        ' roster file is touched, and goes to selhani.
        Dim myWebResponse5 As System.Net.WebResponse = myWebRequest5.GetResponse()
        ' The whole reply is read into memory, and the reader and response are closed before
        ' parsing starts.
        Dim ReceiveStream5 As System.IO.Stream = myWebResponse5.GetResponseStream()
        Dim readStream5 As New System.IO.StreamReader(ReceiveStream5)
        Dim data5 As String = readStream5.ReadToEnd
        readStream5.Close() : myWebResponse5.Close()
        Dim delimeters(2) As String
        ' The reply must contain STARTHERE. Only the text after the first STARTHERE is used, up to
        ' the next ENDHERE or STARTHERE. Without STARTHERE there is no element 1 and the indexing
        ' throws, which goes to selhani.
        delimeters = Strings.Split(data5, "STARTHERE")
        Dim delimeters2(2) As String
        ' Only the text before the first ENDHERE is kept. With no ENDHERE, the whole remainder
        ' after STARTHERE is used.
        delimeters2 = Strings.Split(delimeters(1), "ENDHERE")
        ' Records are separated by "--ES--<br>". For example, "A*..--ES--<br>B*..--ES--<br>"
        ' splits into "A*..", "B*.." and an empty tail.
        Dim delimeters3() As String = Strings.Split(delimeters2(0), "--ES--<br>")
        Dim docast() As String
        ' Falls back to 50 when the key is missing. Ids written below start one above the stored
        ' value.
        Dim autoincrement As Single = INIAccess.INIRead(loader.startuppath + loader.fileseparator + "default_data.ini", "base", "autoincrement", "50")
        ' The old roster is removed and rewritten with only an empty sorgdata root. This happens
        ' before any record is parsed, so a failure inside the loop leaves a partly filled file.
        If File.Exists(loader.startuppath + loader.fileseparator + "sorg_users_cz.xml") Then File.Delete(loader.startuppath + loader.fileseparator + "sorg_users_cz.xml")
        Dim xmlpisement As StreamWriter = New StreamWriter(loader.startuppath + loader.fileseparator + "sorg_users_cz.xml", False, System.Text.Encoding.GetEncoding("utf-8"))
        xmlpisement.WriteLine("<?xml version='1.0' encoding='utf-8' ?>")
        xmlpisement.WriteLine("<sorgdata>")
        xmlpisement.WriteLine("</sorgdata>")
        xmlpisement.Close()
        ' The path is recorded and the empty document is loaded into sorgXML before any
        ' savedoSORGNOVE_XML call in the loop.
        sorgxml_users_file = loader.startuppath + loader.fileseparator + "sorg_users_cz.xml"
        sorgXML.Load(sorgxml_users_file)
        ' Stops at Count − 2 to skip the last split element, the text after the final separator.
        ' In the three-element example above, indices 0 and 1 are processed.
        For mm As Integer = 0 To delimeters3.Count - 2
            ' Fields are separated by "*". Each record needs at least eight fields (indices 0–7);
            ' a shorter one throws and goes to selhani.
            docast = Strings.Split(delimeters3(mm), "*")
            ' For example, a stored 50 gives the first record id 51 and the second 52.
            autoincrement = autoincrement + 1

            ' The counter is saved after every record, not once at the end. Records already
            ' processed keep their ids reserved even if a later record fails, and the next import
            ' continues above them.
            INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "default_data.ini", "base", "autoincrement", autoincrement)

            savedoSORGNOVE_XML(autoincrement, "jmeno", docast(0))
            savedoSORGNOVE_XML(autoincrement, "klub", docast(1))
            savedoSORGNOVE_XML(autoincrement, "stat", docast(2))
            savedoSORGNOVE_XML(autoincrement, "licencenat", docast(3))
            savedoSORGNOVE_XML(autoincrement, "frekvence", docast(4))
            savedoSORGNOVE_XML(autoincrement, "kanal", docast(5))
            savedoSORGNOVE_XML(autoincrement, "kanal2", docast(6))
            ' kanalps is always "0" for downloaded entries. The reply carries no field for it.
            savedoSORGNOVE_XML(autoincrement, "kanalps", "0")
            savedoSORGNOVE_XML(autoincrement, "kategorie", docast(7))

            ' The reply has no model, motor, vaha, rozpeti, baterie or email fields, so these are
            ' written empty. This keeps each entry's element set the same as the ones Button15
            ' writes.
            savedoSORGNOVE_XML(autoincrement, "model", "")
            savedoSORGNOVE_XML(autoincrement, "motor", "")
            savedoSORGNOVE_XML(autoincrement, "vaha", "")
            savedoSORGNOVE_XML(autoincrement, "rozpeti", "")
            savedoSORGNOVE_XML(autoincrement, "baterie", "")

            savedoSORGNOVE_XML(autoincrement, "email", "")
            ' The id element holds the same counter value used to address the entry's other
            ' fields.
            savedoSORGNOVE_XML(autoincrement, "id", autoincrement, True)

        Next
        ' Set aktivnixml before calling nacti_z_xml_uzivatele, as Button11 and Button12 also do.
        aktivnixml = "sorg_users_cz.xml"
        ' Loads the first entry of the new roster into the form.
        nacti_z_xml_uzivatele(0)
        loader.thread_pracuji(False)
        MsgBox(loader.lng_done)
        ' Returns here so the success path does not fall into selhani.
        Exit Sub
' Reached from any runtime error after On Error GoTo. It clears the busy state and shows the error
' text.
selhani:
        loader.thread_pracuji(False)
        MsgBox(Err.Description, MsgBoxStyle.Critical)
    End Sub
    ''' <summary>
    ''' Replaces each character found in AccentCharsO with the one at the same position in
    ''' AccentCharsN, and copies any other character unchanged. Both strings are 36 characters long,
    ''' so positions line up. Space, comma, colon and both parentheses become "_", and a period
    ''' becomes "-". For example, "Závod 1." gives "Zavod_1-".
    ''' </summary>
    Public Function RemoveDiacriticMarks(ByVal strMy) As String
        Dim AccentCharsO, AccentCharsN, RemoveMe, LenText, StrOut
        Dim i, CurrentChar, NewChar
        AccentCharsO = "áéěíóúůýžščřďťňŽŠČŘĎŤŇÁÉĚÍÓÚŮÝ .,:)("
        AccentCharsN = "aeeiouuyzscrdtnZSCRDTNAEEIOUUY_-____"
        LenText = Len(strMy)
        For i = 1 To LenText
            CurrentChar = Mid(strMy, i, 1)
            ' vbBinaryCompare makes the match exact and case-sensitive. InStr returns 0 for
            ' characters not in the table, and the If treats 0 as false.
            NewChar = InStr(1, AccentCharsO, CurrentChar, vbBinaryCompare)
            If NewChar Then
                ' Mid is 1-based, and InStr returns a 1-based position, so the index fits
                ' AccentCharsN directly.
                StrOut = StrOut & Mid(AccentCharsN, NewChar, 1)
            Else
                StrOut = StrOut & CurrentChar
            End If
        Next i
        ' The result is built one character at a time by concatenation. Output length always
        ' equals input length, since each character maps to exactly one character.
        RemoveDiacriticMarks = StrOut
    End Function


    ''' <summary>
    ''' Switches the active roster to the local file and reloads from its first entry.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click
        aktivnixml = "local_users_cz.xml"
        nacti_z_xml_uzivatele(0)
    End Sub

    ''' <summary>
    ''' Switches back to the downloaded roster without fetching it again.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click
        aktivnixml = "sorg_users_cz.xml"
        nacti_z_xml_uzivatele(0)
    End Sub

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        categoryeditor.Show()
    End Sub

    Private Sub Button15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' Mirrors the ComboBox1 choice into loader.lstFiles so its item text can be read. This
        ' assumes both lists hold items in the same order.
        loader.lstFiles.SelectedIndex = ComboBox1.SelectedIndex
        ' The text before the first " - " is taken as the source file's base name.
        Dim d As String() = Strings.Split(loader.lstFiles.SelectedItem, " - ")

        ' Rejects an empty description or one still showing the placeholder text loader.lng_desc.
        ' The form stays open in both cases.
        If txtcopypopis.Text = loader.lng_desc Or txtcopypopis.Text = "" Then
            MsgBox(loader.lng_filldecs)
            Exit Sub
        Else
            ' The identifier becomes the new file's name. For example, "Závod 1." gives
            ' Zavod_1-_soutez.xml.
            txtidentifikator.Text = RemoveDiacriticMarks(txtcopypopis.Text)
            ' File.Copy is called without overwrite, so a description whose identifier matches an
            ' existing _soutez.xml throws here.
            System.IO.File.Copy(loader.txtDir.Text + loader.fileseparator + d(0) + ".xml", loader.txtDir.Text + loader.fileseparator + txtidentifikator.Text + "_soutez.xml")

            ' desc and identifikator are written into the data record addressed by 8888 in the
            ' copy. The record number 8888 is also used for the three counters below.
            save_xml_custom(txtidentifikator.Text, "sorgdata", "data", 8888, "desc", txtcopypopis.Text)
            save_xml_custom(txtidentifikator.Text, "sorgdata", "data", 8888, "identifikator", txtidentifikator.Text)

            If Not CheckBox2.Checked Then
                ' nevytvarime zkusebni uzivatele
                delete_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel")
                ' Removes every uzivatel and draw entry copied from the source, so the new file
                ' starts with no users or draws.
                delete_xml_custom(txtidentifikator.Text, "sorgdata", "draw")

                ' The three counters are reset to "0" to match the emptied file.
                save_xml_custom(txtidentifikator.Text, "sorgdata", "data", 8888, "celkemvytvorenokol", "0")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "data", 8888, "celkemvytvorenoskupin", "0")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "data", 8888, "celkemvytvorenostartovist", "0")

                ' Writes one placeholder user with id 1 and placeholder text values. Its frekvence
                ' is "2,4 GHz" and its channels are 0, matching the single "00" option of that
                ' band.
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "jmeno", "jmeno")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "klub", "klub")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "stat", "stat")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "licencenat", "licencelic")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "licencefai", "licencefai")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "faiid", "faiid")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "frekvence", "2,4 GHz")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "kanal", "0")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "kanal2", "0")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "kanalps", "0")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "kategorie", "0")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "model", "jmenomodelu")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "motor", "motor")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "vaha", "vaha")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "email", "email")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "rozpeti", "rozpeti")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "baterie", "baterie")
                save_xml_custom(txtidentifikator.Text, "sorgdata", "uzivatel", 1, "id", 1)
            End If

            ' The list is refreshed before the loader is shown again, so the new file appears in
            ' it. This form then closes.
            loader.nacti_souteze()
            loader.Show()
            Me.Close()
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click

        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()
        ' The dialog starts in the program folder and shows only .csv files.
        openFileDialog1.InitialDirectory = loader.startuppath
        openFileDialog1.Filter = "csv files (*.csv)|*.csv"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' Opening the chosen file tests that it can be read. The stream is closed again in
                ' Finally and its contents are not used here.
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally

                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If

        ' ReadCSVFileToArray is called after the dialog whichever way it closed, and receives the
        ' file by name under the key "seznam". It opens the file itself, since the stream above is
        ' already closed.
        ReadCSVFileToArray("seznam", openFileDialog1.FileName)

    End Sub
End Class
