''' <summary>
''' Resets the stored results of every contestant in the contest XML held by core, and shows
''' progress in ProgressBar1 while it walks the /sorgdata/uzivatel nodes. vymazej_score_u_vsech does
''' the work: it sizes the bar from core's contestant list and shows the form. It can ask for
''' confirmation first. It then writes placeholder values into each contestant's fields through
''' core.savedoXML and saves the document to core.contest_xml_name. Finally it reloads the
''' contestant list, selects its first entry and closes the form. Answer fields are cleared to "///"
''' and point fields to "0".
''' </summary>
Public Class mazaci_form

    ''' <summary>
    ''' With s_otazkama True, the user is asked first, and only a Yes answer clears anything; No
    ''' leaves the data untouched and just closes the form. With False, the reset runs without
    ''' asking. In that case the file is also saved after every contestant instead of once at the
    ''' end. Both branches write exactly the same set of fields, so a field added to one list must
    ''' be added to the other as well.
    ''' </summary>
    Sub vymazej_score_u_vsech(ByVal s_otazkama As Boolean)
        ' The range comes from the list box's item count, while the bar advances once per uzivatel
        ' node. For example, with 5 contestants Maximum becomes 4, and the fifth Increment(1) is
        ' clamped at the maximum rather than going past it.
        ProgressBar1.Maximum = core.ListBox1_seznamzavodniku.Items.Count - 1
        ' The form is shown before the loop starts, so the progress bar is on screen while the
        ' fields are written.
        Me.Show()
        If s_otazkama = True Then
            ' Only a Yes result proceeds. The prompt text comes from loader.lng_rmresall, so it
            ' follows the loaded language.
            If MsgBox(loader.lng_rmresall + " ????!", MsgBoxStyle.YesNo, "!!!") = vbYes Then
                ' Each uzivatel node must carry an id attribute that CSng can convert to a number,
                ' because that converted value is the key passed to savedoXML for every field of
                ' that contestant.
                For Each objekt As Xml.XmlNode In core.actual_contest_xml.SelectNodes("/sorgdata/uzivatel")
                    ' The ten main answer fields, z1 to z10, are cleared to "///". Every call
                    ' passes the same False as the fourth argument, and the document is written to
                    ' disk by the explicit Save after the loop.
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z1", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z2", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z3", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z4", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z5", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z6", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z7", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z8", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z9", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z10", "///", False)
                    'opravna zda
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z1_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z2_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z3_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z4_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z5_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z6_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z7_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z8_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z9_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z10_opravny", "///", False)
                    'forfaitove otazky
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f1", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f2", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f3", "///", False)
                    'zda jsou body v pribliznych otazkach..
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz1", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz2", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz3", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz4", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz5", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz6", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz7", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz8", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz9", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz10", "0", False)
                    'opravna zda
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz1_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz2_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz3_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz4_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz5_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz6_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz7_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz8_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz9_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz10_opravny", "0", False)
                    'forfaitove otazky
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf1", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf2", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf3", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf1_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf2_opravny", "0", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf3_opravny", "0", False)
                    ' The f opravny answer fields are cleared here, after the point fields. The
                    ' order does not matter, because each call writes only its own named field.
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f1_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f2_opravny", "///", False)
                    core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f3_opravny", "///", False)
                    ' The bar advances by one per contestant, once all of that contestant's fields
                    ' are written.
                    ProgressBar1.Increment(1)
                Next
                ' In the confirmed branch, Save is called once, after every node has been
                ' processed.
                core.actual_contest_xml.Save(core.contest_xml_name)
                MsgBox(loader.lng_rmresall + " - OK", MsgBoxStyle.Information, Nothing)
                ' The list is reloaded from the XML so the cleared values show, and index 0 is
                ' then selected. Selecting index 0 relies on the list having at least one entry.
                core.load_zavodniku_XML_click(0)
                core.ListBox1_seznamzavodniku.SelectedIndex = 0
            End If
        Else

            ' This branch runs without confirmation and writes the same fields with the same
            ' values as the confirmed branch.
            For Each objekt As Xml.XmlNode In core.actual_contest_xml.SelectNodes("/sorgdata/uzivatel")
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z1", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z2", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z3", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z4", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z5", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z6", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z7", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z8", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z9", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z10", "///", False)
                'opravna zda
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z1_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z2_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z3_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z4_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z5_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z6_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z7_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z8_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z9_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_z10_opravny", "///", False)
                'forfaitove otazky
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f1", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f2", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f3", "///", False)
                'zda jsou body v pribliznych otazkach..
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz1", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz2", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz3", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz4", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz5", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz6", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz7", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz8", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz9", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz10", "0", False)
                'opravna zda
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz1_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz2_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz3_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz4_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz5_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz6_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz7_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz8_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz9_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pz10_opravny", "0", False)
                'forfaitove otazky
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf1", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf2", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf3", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf1_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf2_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_pf3_opravny", "0", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f1_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f2_opravny", "///", False)
                core.savedoXML(CSng(objekt.Attributes("id").Value), "vysledek_f3_opravny", "///", False)
                ' DoEvents lets the window process pending messages, so the progress bar repaints
                ' during the loop. It also means other queued UI events can run in the middle of
                ' the reset.
                Application.DoEvents()
                ' Here the document is saved once per contestant, so every finished contestant is
                ' already on disk. It costs one full file write per node, for example 30 writes
                ' for 30 contestants.
                core.actual_contest_xml.Save(core.contest_xml_name)
                ProgressBar1.Increment(1)
                ' Refresh forces the form, including the progress bar, to redraw after each
                ' contestant.
                Me.Refresh()
            Next
            ' As in the confirmed branch, the list is reloaded and its first entry selected, which
            ' needs at least one item.
            core.load_zavodniku_XML_click(0)
            core.ListBox1_seznamzavodniku.SelectedIndex = 0
        End If
        ' Close is reached on every path, including when the user answered No, so the form never
        ' stays open after the call.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Load handler is empty; all setup for the reset happens inside vymazej_score_u_vsech.
    ''' </summary>
    Private Sub mazaci_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
