' Stores contest settings as child elements under one XML record of core.actual_contest_xml and
' writes the document to core.contest_xml_name. save_xml_actualcontest finds or creates one
' element under a level1/level2 record and sets its text. save_nastaveni runs only once
' core.nastartovano is True. It shows this form as a progress display and copies each setting
' control's value through that function. It writes the file once at the end, then has core reload
' the settings and recalculate results.
Imports System.Xml
Public Class savovaci_form_nastaveni

    ''' <summary>
    ''' Builds the XPath level1/level2/Vetev, adding the predicate [id = 'uzivatelID'] unless
    ''' uzivatelID is 8888. For example, ("sorgdata", "data", 5, "typ") queries sorgdata/data[id =
    ''' '5']/typ. A missing record or element is created first, then its text is set to Hodnota. The
    ''' file is saved at the end only when ulozit is True, although creating nodes saves it too. No
    ''' value is returned.
    ''' </summary>
    Public Function save_xml_actualcontest(ByVal level1 As String, ByVal level2 As String, ByVal uzivatelID As Single, ByVal Vetev As String, ByVal Hodnota As String, ByVal ulozit As Boolean)
        Dim uzivatel_node As XmlNode
        If uzivatelID = 8888 Then
            uzivatel_node = core.actual_contest_xml.SelectSingleNode(String.Format(level1 & "/" & level2 & "/" & Vetev))
        Else
            uzivatel_node = core.actual_contest_xml.SelectSingleNode(String.Format(level1 & "/" & level2 & "[id = '{0}']/" & Vetev, uzivatelID))
        End If
        ' The element does not exist yet, so decide whether the whole level2 record or only the
        ' Vetev child must be added.
        If uzivatel_node Is Nothing Then
            Dim uzivatel_node_parent As XmlNode
            If uzivatelID = 8888 Then
                uzivatel_node_parent = core.actual_contest_xml.SelectSingleNode(String.Format(level1 & "/" & level2))
            Else
                uzivatel_node_parent = core.actual_contest_xml.SelectSingleNode(String.Format(level1 & "/" & level2 & "[id = '{0}']", uzivatelID))
            End If
            If uzivatel_node_parent Is Nothing Then
                'Create the uzivatel node.
                Dim groupid As XmlNode
                ' The new record is appended as the last child of the first level1 node.
                groupid = core.actual_contest_xml.SelectSingleNode(String.Format(level1))

                Dim BookEntry As XmlDocumentFragment = core.actual_contest_xml.CreateDocumentFragment()
                If uzivatelID = 8888 Then
                    ' InnerXml parses markup, so Hodnota is escaped here; for example A&B is
                    ' inserted as A&amp;B. Vetev and level2 go in unescaped and must already be
                    ' valid element names.
                    BookEntry.InnerXml = "<" & level2 & " ><" & Vetev & ">" & System.Security.SecurityElement.Escape(Hodnota) & "</" & Vetev & "></" & level2 & ">"
                Else
                    ' The id is written both as an attribute and as an id child element. The
                    ' lookup's [id = '...'] predicate matches the child element, so later calls
                    ' with the same uzivatelID find this record.
                    BookEntry.InnerXml = "<" & level2 & " id='" & uzivatelID & "'><id>" & uzivatelID & "</id><" & Vetev & ">" & System.Security.SecurityElement.Escape(Hodnota) & "</" & Vetev & "></" & level2 & ">"
                End If

                groupid.InsertAfter(BookEntry, groupid.LastChild)
                ' After the new record is added, the document is written to disk and read back
                ' from the same file.
                core.actual_contest_xml.Save(core.contest_xml_name)
                core.actual_contest_xml.Load(core.contest_xml_name)
            Else
                Dim BookEntry As XmlDocumentFragment = core.actual_contest_xml.CreateDocumentFragment()
                ' The record exists but lacks this element, so only the Vetev child is appended
                ' after the record's last child.
                BookEntry.InnerXml = "<" & Vetev & ">" & System.Security.SecurityElement.Escape(Hodnota) & "</" & Vetev & ">"
                uzivatel_node_parent.InsertAfter(BookEntry, uzivatel_node_parent.LastChild)
                core.actual_contest_xml.Save(core.contest_xml_name)
            End If
        End If
        ' Queries again because the element may have just been inserted, in which case the
        ' reference from the first lookup is still Nothing.
        If uzivatelID = 8888 Then
            uzivatel_node = core.actual_contest_xml.SelectSingleNode(String.Format(level1 & "/" & level2 & "/" & Vetev))
        Else
            uzivatel_node = core.actual_contest_xml.SelectSingleNode(String.Format(level1 & "/" & level2 & "[id = '{0}']/" & Vetev, uzivatelID))
        End If
        If Not uzivatel_node Is Nothing Then
            ' InnerText takes the raw value and the XML writer escapes it on save, so no manual
            ' escaping is needed here. This also overwrites the value set when the element was
            ' created.
            uzivatel_node.InnerText = Hodnota
        End If
        If ulozit Then core.actual_contest_xml.Save(core.contest_xml_name)
    End Function

    ''' <summary>
    ''' Does nothing except close the form when core.nastartovano is not True.
    ''' </summary>
    Public Sub save_nastaveni()
        If core.nastartovano = True Then


            loader.thread_pracuji(True)
            ' The maximum of 18 matches the final value set after the last write, so the bar fills
            ' exactly when saving ends.
            ProgressBar1.Maximum = 18
            Me.Show()

            ' core.path_save is taken from loader.loader_loaddir before any setting is written.
            core.path_save = loader.loader_loaddir
            ProgressBar1.Value = 1
            ' Every call passes ulozit False except the last, so the whole batch reaches disk in
            ' one save. Calls that create a missing element still save on their own.
            save_xml_actualcontest("sorgdata", "data", 8888, "identifikator", core.identifikator, False)
            ' A contest switched to F3K holds the F3K task position 0 for each round, as a new F3K contest does.
            If core.isF3K() And core.actual_contest_xml.SelectSingleNode("sorgdata/data/typ").InnerText <> core.volbakategorie.SelectedItem Then
                For i As Integer = 1 To 10
                    save_xml_actualcontest("sorgdata", "data", 8888, "letovaulohakola_" & i, "0", False)
                Next
            End If
            ' This must come after the F3K check above, because that check compares the selected
            ' category with the typ value still stored in the document.
            save_xml_actualcontest("sorgdata", "data", 8888, "typ", core.volbakategorie.SelectedItem, False)
            ProgressBar1.Value = 2
            save_xml_actualcontest("sorgdata", "data", 8888, "kola", core.volbakol.SelectedIndex, False)
            ProgressBar1.Value = 3
            save_xml_actualcontest("sorgdata", "data", 8888, "startovistfinale", core.volbastartovistfinale.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "startovist", core.volbastartovistzakl.SelectedIndex, False)
            ProgressBar1.Value = 4
            save_xml_actualcontest("sorgdata", "data", 8888, "styllosovani", core.styllosovani.SelectedIndex, False)
            ProgressBar1.Value = 5

            ProgressBar1.Value = 6

            save_xml_actualcontest("sorgdata", "data", 8888, "prvniposledni", core.prvniposlednibox.SelectedIndex, False)
            ProgressBar1.Value = 7
            save_xml_actualcontest("sorgdata", "data", 8888, "skupinovevztahy", core.skupinovevztahy.SelectedIndex, False)
            ProgressBar1.Value = 8
            save_xml_actualcontest("sorgdata", "data", 8888, "kola", core.volbakol.SelectedIndex, False)
            ProgressBar1.Value = 9
            save_xml_actualcontest("sorgdata", "data", 8888, "zakl_spatne_smazat", core.volbasmazatpoorvzakl.SelectedIndex, False)
            ProgressBar1.Value = 10
            save_xml_actualcontest("sorgdata", "data", 8888, "zakl_dobre_smazat", core.volbasmazatgoodvzakl.SelectedIndex, False)
            ProgressBar1.Value = 11
            save_xml_actualcontest("sorgdata", "data", 8888, "finale", core.volbafinale.SelectedIndex, False)
            ProgressBar1.Value = 12
            save_xml_actualcontest("sorgdata", "data", 8888, "fin_spatne_smazat", core.volbasmazatpoorvfin.SelectedIndex, False)
            ProgressBar1.Value = 13
            save_xml_actualcontest("sorgdata", "data", 8888, "fin_dobre_smazat", core.volbasmazatgoodvfin.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "obed_pokole", core.obed_pokole.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "obed_minut", core.obed_minut.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "pricitatpremie", core.ComboBox_pricitatpremie.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "zaokrouhlovatna", core.ComboBox_zaokrouhlovatna.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "prepocitavatna1000", core.ComboBox_prepocitavatna1000.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "prepocitavatna1000celkove", core.ComboBox_prepna1000celkove.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "shodabodu1", core.ComboBox_shodabodu1.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "shodabodu2", core.ComboBox_shodabodu2.SelectedIndex, False)
            ' usefxj is not read from a form control. It comes from default_data.ini in the
            ' startup folder, in the section named after the selected category, and defaults to
            ' "False" when the key is absent.
            save_xml_actualcontest("sorgdata", "data", 8888, "usefxj", INIAccess.INIRead(loader.startuppath & loader.fileseparator & "default_data.ini", core.volbakategorie.SelectedItem, "usefxj", "False"), False)
            save_xml_actualcontest("sorgdata", "data", 8888, "mp3_1", core.ComboBox_mp3_1.SelectedItem, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "mp3_2", core.ComboBox_mp3_2.SelectedItem, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "mp3_3", core.ComboBox_mp3_3.SelectedItem, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "mp3_4", core.ComboBox_mp3_4.SelectedItem, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "variabilnikonce", core.variabilnikonce.Checked, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "last10basem", core.last10basem.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "last10bases", core.last10bases.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "last10finm", core.last10finm.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "last10fins", core.last10fins.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "bonuspoints", core.bonuspoints, False)
            ' The contest header fields that the result sheets print.
            For i As Integer = 21 To 33
                ' Looks up TextBox21 to TextBox33 by name on TabPage3, writing 13 elements named
                ' after their controls.
                save_xml_actualcontest("sorgdata", "data", 8888, "TextBox" & i, core.TabPage3.Controls("TextBox" & i).Text, False)
            Next

            ProgressBar1.Value = 14
            save_xml_actualcontest("sorgdata", "data", 8888, "cas", core.casovenastaveni.SelectedIndex, False)
            ProgressBar1.Value = 15
            save_xml_actualcontest("sorgdata", "data", 8888, "pauza", core.pauzameziskupinama.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "pauzamezikolama", core.pauzamezikolama.SelectedIndex, False)
            ProgressBar1.Value = 16
            save_xml_actualcontest("sorgdata", "data", 8888, "hod", core.ComboBoxHOD.SelectedIndex, False)
            ProgressBar1.Value = 17
            save_xml_actualcontest("sorgdata", "data", 8888, "min", core.ComboBoxMIN.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "usemp3", core.usemp3.SelectedIndex, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "zamceno1", core.zamceno1, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "zamceno2", core.zamceno2, False)
            ' Checkbox and numeric values are converted to text when passed as Hodnota, so
            ' booleans are stored as True or False.
            save_xml_actualcontest("sorgdata", "data", 8888, "aut-save", core.CheckBoxR1.Checked, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "lic-check", core.CheckBoxR2.Checked, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "reversetime", core.reversetime.Checked, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "RSEadress", core.rseadress.Text, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "faif5jzero", core.faif5jzero.Checked, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "variabilnikonce", core.variabilnikonce.Checked, False)


            save_xml_actualcontest("sorgdata", "data", 8888, "fxjvypinaci", core.fxj_vypinaci.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "fxjnad", core.fxj_nad.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "fxjpod", core.fxj_pod.Value, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "fxjstyl", core.fxj_pocitatdlestylu.SelectedIndex, False)

            save_xml_actualcontest("sorgdata", "data", 8888, "basemaxmin", core.basemaxmin, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "basemaxsec", core.basemaxsec, False)
            save_xml_actualcontest("sorgdata", "data", 8888, "finmaxmin", core.finmaxmin, False)
            ' ulozit is True only on this last call, which writes the full set of settings to
            ' core.contest_xml_name.
            save_xml_actualcontest("sorgdata", "data", 8888, "finmaxsec", core.finmaxsec, True)
            ProgressBar1.Value = 18
            ' Settings are reloaded from the updated document so the running state matches what
            ' was saved, and results are then recalculated.
            core.load_nastaveni()
            core.prepocitatvysledky(False)
            ' Clears the busy flag set at the start. An exception in the steps above would skip
            ' this call.
            loader.thread_pracuji(False)
        End If
        ' The form closes whether or not anything was saved.
        Me.Close()

    End Sub
    Private Sub savovaci_form_nastaveni_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
