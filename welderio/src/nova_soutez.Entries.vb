' Reads per-person records from an XML file into the shared aktuzivatel array and shows their
' jmeno values in ListBox_Seznam_zavodniku. It also removes one record from the XML document by
' its id and writes the file back, and it handles two button clicks. Loading and deleting both go
' through the form-level users_doc and xml_users_file, so a delete acts on whatever document and
' path those fields hold at that moment. Loading first resets every array slot to placeholder
' defaults, then fills slots from the uzivatel elements in document order, so slot positions
' follow element order in the file. Button8 deletes through delete_uzivatele_XML and then
' refreshes through nacti_z_xml_uzivatele and vyselektovat_pouzite, while Button1 picks
' includni_do_souteze or posun_doleva from the text of loader.Label3.
Imports System.Xml

Imports System.Data.OleDb

Imports MessagingToolkit.QRCode.Codec
Imports MessagingToolkit.QRCode.Codec.Data
Imports System.Collections.Generic
Imports MySql.Data.MySqlClient

Partial Public Class nova_soutez
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the aktuzivatel array from the XML file named after loader.loader_soutezname and
    ''' then lists the names of the loaded entries. The array is not resized here, so the file must
    ''' hold no more uzivatel elements than aktuzivatel.Count, or indexing by ii fails.
    ''' </summary>
    Private Sub nacti_z_xml_aktuzivatele_souteze()

        ' Cleared first so that the list box ends up holding only the names added at the end of
        ' this run.
        ListBox_Seznam_zavodniku.Items.Clear()

        ' Kept in the shared field so that delete_uzivatele_XML later saves to this same path; for
        ' example, directory D, separator / and name S give D/S.xml.
        xml_users_file = loader.loader_loaddir & loader.fileseparator & loader.loader_soutezname & ".xml"

        Dim i As Integer
        ' Resets every slot, including slots the file will not fill, so data from an earlier load
        ' cannot survive. An id of 0 marks a slot as empty for the list box step at the end.
        For i = 0 To aktuzivatel.Count - 1
            aktuzivatel(i).id = 0
            aktuzivatel(i).baterie = ""
            aktuzivatel(i).frekvence = ""
            aktuzivatel(i).jmeno = ""
            aktuzivatel(i).jmenomodelu = ""
            ' Channel placeholders start as "333"; the per-child checks below may replace them
            ' with "00" or with values from the file.
            aktuzivatel(i).kanal = "333"
            aktuzivatel(i).kanal2 = "333"
            aktuzivatel(i).kanalps = "0"
            aktuzivatel(i).kategorie = 0
            aktuzivatel(i).klub = ""
            aktuzivatel(i).licencenat = ""
            aktuzivatel(i).licencefai = ""
            aktuzivatel(i).faiid = ""
            aktuzivatel(i).stat = ""
            aktuzivatel(i).motor = ""
            aktuzivatel(i).rozpeti = ""
            aktuzivatel(i).vaha = ""
            aktuzivatel(i).email = ""
            ' Unset results use "///" and unset point fields use "0". The same placeholders are
            ' put back after parsing whenever a file element is empty.
            aktuzivatel(i).vysledek_Z1 = "///"
            aktuzivatel(i).vysledek_Z2 = "///"
            aktuzivatel(i).vysledek_Z3 = "///"
            aktuzivatel(i).vysledek_Z4 = "///"
            aktuzivatel(i).vysledek_Z5 = "///"
            aktuzivatel(i).vysledek_Z6 = "///"
            aktuzivatel(i).vysledek_Z7 = "///"
            aktuzivatel(i).vysledek_Z8 = "///"
            aktuzivatel(i).vysledek_Z9 = "///"
            aktuzivatel(i).vysledek_Z10 = "///"
            aktuzivatel(i).vysledek_Z1_opravny = "///"
            aktuzivatel(i).vysledek_Z2_opravny = "///"
            aktuzivatel(i).vysledek_Z3_opravny = "///"
            aktuzivatel(i).vysledek_Z4_opravny = "///"
            aktuzivatel(i).vysledek_Z5_opravny = "///"
            aktuzivatel(i).vysledek_Z6_opravny = "///"
            aktuzivatel(i).vysledek_Z7_opravny = "///"
            aktuzivatel(i).vysledek_Z8_opravny = "///"
            aktuzivatel(i).vysledek_Z9_opravny = "///"
            aktuzivatel(i).vysledek_Z10_opravny = "///"
            aktuzivatel(i).vysledek_PZ1_opravny = "0"
            aktuzivatel(i).vysledek_PZ2_opravny = "0"
            aktuzivatel(i).vysledek_PZ3_opravny = "0"
            aktuzivatel(i).vysledek_PZ4_opravny = "0"
            aktuzivatel(i).vysledek_PZ5_opravny = "0"
            aktuzivatel(i).vysledek_PZ6_opravny = "0"
            aktuzivatel(i).vysledek_PZ7_opravny = "0"
            aktuzivatel(i).vysledek_PZ8_opravny = "0"
            aktuzivatel(i).vysledek_PZ9_opravny = "0"
            aktuzivatel(i).vysledek_PZ10_opravny = "0"
            aktuzivatel(i).vysledek_PZ1 = "0"
            aktuzivatel(i).vysledek_PZ2 = "0"
            aktuzivatel(i).vysledek_PZ3 = "0"
            aktuzivatel(i).vysledek_PZ4 = "0"
            aktuzivatel(i).vysledek_PZ5 = "0"
            aktuzivatel(i).vysledek_PZ6 = "0"
            aktuzivatel(i).vysledek_PZ7 = "0"
            aktuzivatel(i).vysledek_PZ8 = "0"
            aktuzivatel(i).vysledek_PZ9 = "0"
            aktuzivatel(i).vysledek_PZ10 = "0"
            aktuzivatel(i).vysledek_PF1 = "0"
            aktuzivatel(i).vysledek_PF2 = "0"
            aktuzivatel(i).vysledek_PF3 = "0"
            aktuzivatel(i).vysledek_F1 = "///"
            aktuzivatel(i).vysledek_F2 = "///"
            aktuzivatel(i).vysledek_F3 = "///"
        Next


        ' Only the count of this list is used below. Each id attribute is converted to Integer as
        ' it is added, so a non-numeric id attribute throws before any slot is filled from the
        ' file.
        Dim ids_list_select As New List(Of Integer)
        ' Loads into the shared users_doc, which delete_uzivatele_XML later edits and saves.
        users_doc.Load(xml_users_file)
        For Each node As XmlNode In users_doc.SelectNodes("/sorgdata/uzivatel")
            ids_list_select.Add(node.Attributes("id").Value)
        Next

        Dim ii As Integer
        For ii = 0 To ids_list_select.Count - 1
            ' Enumerating an XmlNode walks its child nodes, so this loop visits each child element
            ' of the ii-th uzivatel element in document order and acts on its name. All the
            ' defaulting checks below run after every child, not once per record.
            For Each node As XmlNode In users_doc.SelectNodes("/sorgdata/uzivatel")(ii)
                ' The id stored here comes from the id child element, not from the id attribute
                ' collected above.
                If node.Name = "id" Then aktuzivatel(ii).id = node.InnerText
                If node.Name = "baterie" Then aktuzivatel(ii).baterie = node.InnerText
                If node.Name = "frekvence" Then aktuzivatel(ii).frekvence = node.InnerText
                If node.Name = "jmeno" Then aktuzivatel(ii).jmeno = node.InnerText
                If node.Name = "model" Then aktuzivatel(ii).jmenomodelu = node.InnerText

                ' Because frekvence is reset to "" and is defaulted to "2,4 GHz" on the first
                ' child, kanal and kanal2 children are read only when a frekvence child with
                ' another value comes before them. Otherwise both channels end up as "00".
                If aktuzivatel(ii).kanal = "" Then aktuzivatel(ii).kanal = "333"
                If aktuzivatel(ii).frekvence = "" Then aktuzivatel(ii).frekvence = "2,4 GHz"
                ' For "2,4 GHz" both channels are forced to "00" after every child, so any kanal
                ' elements are ignored. For example, a frekvence of "35 MHz" followed by kanal
                ' "61" gives kanal "61".
                If aktuzivatel(ii).frekvence = "2,4 GHz" Then
                    aktuzivatel(ii).kanal = "00"
                    aktuzivatel(ii).kanal2 = "00"
                Else
                    If node.Name = "kanal" Then aktuzivatel(ii).kanal = node.InnerText
                    If node.Name = "kanal2" Then aktuzivatel(ii).kanal2 = node.InnerText
                    ' An empty kanal2 element falls back to kanal; for example, kanal "61" with an
                    ' empty kanal2 gives kanal2 "61". A missing kanal2 element leaves the reset
                    ' value "333".
                    If aktuzivatel(ii).kanal2 = "" Then aktuzivatel(ii).kanal2 = aktuzivatel(ii).kanal
                End If

                If node.Name = "kanalps" Then aktuzivatel(ii).kanalps = node.InnerText
                ' An empty kanalps element is replaced by 0, which matches the "0" reset value.
                If aktuzivatel(ii).kanalps = "" Then aktuzivatel(ii).kanalps = 0

                If node.Name = "kategorie" Then aktuzivatel(ii).kategorie = node.InnerText
                If node.Name = "klub" Then aktuzivatel(ii).klub = node.InnerText
                If node.Name = "stat" Then aktuzivatel(ii).stat = node.InnerText
                If node.Name = "licencenat" Then aktuzivatel(ii).licencenat = node.InnerText
                If node.Name = "licencefai" Then aktuzivatel(ii).licencefai = node.InnerText
                If node.Name = "faiid" Then aktuzivatel(ii).faiid = node.InnerText
                If node.Name = "motor" Then aktuzivatel(ii).motor = node.InnerText
                If node.Name = "rozpeti" Then aktuzivatel(ii).rozpeti = node.InnerText
                If node.Name = "vaha" Then aktuzivatel(ii).vaha = node.InnerText
                If node.Name = "email" Then aktuzivatel(ii).email = node.InnerText

                ' Each result element fills the field with the same suffix. An element whose name
                ' matches nothing is skipped and leaves the reset value in place.
                If node.Name = "vysledek_z1" Then aktuzivatel(ii).vysledek_Z1 = node.InnerText
                If node.Name = "vysledek_z2" Then aktuzivatel(ii).vysledek_Z2 = node.InnerText
                If node.Name = "vysledek_z3" Then aktuzivatel(ii).vysledek_Z3 = node.InnerText
                If node.Name = "vysledek_z4" Then aktuzivatel(ii).vysledek_Z4 = node.InnerText
                If node.Name = "vysledek_z5" Then aktuzivatel(ii).vysledek_Z5 = node.InnerText
                If node.Name = "vysledek_z6" Then aktuzivatel(ii).vysledek_Z6 = node.InnerText
                If node.Name = "vysledek_z7" Then aktuzivatel(ii).vysledek_Z7 = node.InnerText
                If node.Name = "vysledek_z8" Then aktuzivatel(ii).vysledek_Z8 = node.InnerText
                If node.Name = "vysledek_z9" Then aktuzivatel(ii).vysledek_Z9 = node.InnerText
                If node.Name = "vysledek_z10" Then aktuzivatel(ii).vysledek_Z10 = node.InnerText

                If node.Name = "vysledek_pz1" Then aktuzivatel(ii).vysledek_PZ1 = node.InnerText
                If node.Name = "vysledek_pz2" Then aktuzivatel(ii).vysledek_PZ2 = node.InnerText
                If node.Name = "vysledek_pz3" Then aktuzivatel(ii).vysledek_PZ3 = node.InnerText
                If node.Name = "vysledek_pz4" Then aktuzivatel(ii).vysledek_PZ4 = node.InnerText
                If node.Name = "vysledek_pz5" Then aktuzivatel(ii).vysledek_PZ5 = node.InnerText
                If node.Name = "vysledek_pz6" Then aktuzivatel(ii).vysledek_PZ6 = node.InnerText
                If node.Name = "vysledek_pz7" Then aktuzivatel(ii).vysledek_PZ7 = node.InnerText
                If node.Name = "vysledek_pz8" Then aktuzivatel(ii).vysledek_PZ8 = node.InnerText
                If node.Name = "vysledek_pz9" Then aktuzivatel(ii).vysledek_PZ9 = node.InnerText
                If node.Name = "vysledek_pz10" Then aktuzivatel(ii).vysledek_PZ10 = node.InnerText

                If node.Name = "vysledek_z1_opravny" Then aktuzivatel(ii).vysledek_Z1_opravny = node.InnerText
                If node.Name = "vysledek_z2_opravny" Then aktuzivatel(ii).vysledek_Z2_opravny = node.InnerText
                If node.Name = "vysledek_z3_opravny" Then aktuzivatel(ii).vysledek_Z3_opravny = node.InnerText
                If node.Name = "vysledek_z4_opravny" Then aktuzivatel(ii).vysledek_Z4_opravny = node.InnerText
                If node.Name = "vysledek_z5_opravny" Then aktuzivatel(ii).vysledek_Z5_opravny = node.InnerText
                If node.Name = "vysledek_z6_opravny" Then aktuzivatel(ii).vysledek_Z6_opravny = node.InnerText
                If node.Name = "vysledek_z7_opravny" Then aktuzivatel(ii).vysledek_Z7_opravny = node.InnerText
                If node.Name = "vysledek_z8_opravny" Then aktuzivatel(ii).vysledek_Z8_opravny = node.InnerText
                If node.Name = "vysledek_z9_opravny" Then aktuzivatel(ii).vysledek_Z9_opravny = node.InnerText
                If node.Name = "vysledek_z10_opravny" Then aktuzivatel(ii).vysledek_Z10_opravny = node.InnerText

                If node.Name = "vysledek_pz1_opravny" Then aktuzivatel(ii).vysledek_PZ1_opravny = node.InnerText
                If node.Name = "vysledek_pz2_opravny" Then aktuzivatel(ii).vysledek_PZ2_opravny = node.InnerText
                If node.Name = "vysledek_pz3_opravny" Then aktuzivatel(ii).vysledek_PZ3_opravny = node.InnerText
                If node.Name = "vysledek_pz4_opravny" Then aktuzivatel(ii).vysledek_PZ4_opravny = node.InnerText
                If node.Name = "vysledek_pz5_opravny" Then aktuzivatel(ii).vysledek_PZ5_opravny = node.InnerText
                If node.Name = "vysledek_pz6_opravny" Then aktuzivatel(ii).vysledek_PZ6_opravny = node.InnerText
                If node.Name = "vysledek_pz7_opravny" Then aktuzivatel(ii).vysledek_PZ7_opravny = node.InnerText
                If node.Name = "vysledek_pz8_opravny" Then aktuzivatel(ii).vysledek_PZ8_opravny = node.InnerText
                If node.Name = "vysledek_pz9_opravny" Then aktuzivatel(ii).vysledek_PZ9_opravny = node.InnerText
                If node.Name = "vysledek_pz10_opravny" Then aktuzivatel(ii).vysledek_PZ10_opravny = node.InnerText

                If node.Name = "vysledek_pf1" Then aktuzivatel(ii).vysledek_PF1 = node.InnerText
                If node.Name = "vysledek_pf2" Then aktuzivatel(ii).vysledek_PF2 = node.InnerText
                If node.Name = "vysledek_pf3" Then aktuzivatel(ii).vysledek_PF3 = node.InnerText
                If node.Name = "vysledek_f1" Then aktuzivatel(ii).vysledek_F1 = node.InnerText
                If node.Name = "vysledek_f2" Then aktuzivatel(ii).vysledek_F2 = node.InnerText
                If node.Name = "vysledek_f3" Then aktuzivatel(ii).vysledek_F3 = node.InnerText


                ' An element that is present but empty ends up the same as a missing one, holding
                ' the "///" placeholder instead of an empty string.
                If aktuzivatel(ii).vysledek_Z1 = "" Then aktuzivatel(ii).vysledek_Z1 = "///"
                If aktuzivatel(ii).vysledek_Z2 = "" Then aktuzivatel(ii).vysledek_Z2 = "///"
                If aktuzivatel(ii).vysledek_Z3 = "" Then aktuzivatel(ii).vysledek_Z3 = "///"
                If aktuzivatel(ii).vysledek_Z4 = "" Then aktuzivatel(ii).vysledek_Z4 = "///"
                If aktuzivatel(ii).vysledek_Z5 = "" Then aktuzivatel(ii).vysledek_Z5 = "///"
                If aktuzivatel(ii).vysledek_Z6 = "" Then aktuzivatel(ii).vysledek_Z6 = "///"
                If aktuzivatel(ii).vysledek_Z7 = "" Then aktuzivatel(ii).vysledek_Z7 = "///"
                If aktuzivatel(ii).vysledek_Z8 = "" Then aktuzivatel(ii).vysledek_Z8 = "///"
                If aktuzivatel(ii).vysledek_Z9 = "" Then aktuzivatel(ii).vysledek_Z9 = "///"
                If aktuzivatel(ii).vysledek_Z10 = "" Then aktuzivatel(ii).vysledek_Z10 = "///"

                If aktuzivatel(ii).vysledek_Z1_opravny = "" Then aktuzivatel(ii).vysledek_Z1_opravny = "///"
                If aktuzivatel(ii).vysledek_Z2_opravny = "" Then aktuzivatel(ii).vysledek_Z2_opravny = "///"
                If aktuzivatel(ii).vysledek_Z3_opravny = "" Then aktuzivatel(ii).vysledek_Z3_opravny = "///"
                If aktuzivatel(ii).vysledek_Z4_opravny = "" Then aktuzivatel(ii).vysledek_Z4_opravny = "///"
                If aktuzivatel(ii).vysledek_Z5_opravny = "" Then aktuzivatel(ii).vysledek_Z5_opravny = "///"
                If aktuzivatel(ii).vysledek_Z6_opravny = "" Then aktuzivatel(ii).vysledek_Z6_opravny = "///"
                If aktuzivatel(ii).vysledek_Z7_opravny = "" Then aktuzivatel(ii).vysledek_Z7_opravny = "///"
                If aktuzivatel(ii).vysledek_Z8_opravny = "" Then aktuzivatel(ii).vysledek_Z8_opravny = "///"
                If aktuzivatel(ii).vysledek_Z9_opravny = "" Then aktuzivatel(ii).vysledek_Z9_opravny = "///"
                If aktuzivatel(ii).vysledek_Z10_opravny = "" Then aktuzivatel(ii).vysledek_Z10_opravny = "///"

                ' Point fields fall back to "0" rather than "///", matching their reset value.
                If aktuzivatel(ii).vysledek_PZ1_opravny = "" Then aktuzivatel(ii).vysledek_PZ1_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ2_opravny = "" Then aktuzivatel(ii).vysledek_PZ2_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ3_opravny = "" Then aktuzivatel(ii).vysledek_PZ3_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ4_opravny = "" Then aktuzivatel(ii).vysledek_PZ4_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ5_opravny = "" Then aktuzivatel(ii).vysledek_PZ5_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ6_opravny = "" Then aktuzivatel(ii).vysledek_PZ6_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ7_opravny = "" Then aktuzivatel(ii).vysledek_PZ7_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ8_opravny = "" Then aktuzivatel(ii).vysledek_PZ8_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ9_opravny = "" Then aktuzivatel(ii).vysledek_PZ9_opravny = "0"
                If aktuzivatel(ii).vysledek_PZ10_opravny = "" Then aktuzivatel(ii).vysledek_PZ10_opravny = "0"

                If aktuzivatel(ii).vysledek_PZ1 = "" Then aktuzivatel(ii).vysledek_PZ1 = "0"
                If aktuzivatel(ii).vysledek_PZ2 = "" Then aktuzivatel(ii).vysledek_PZ2 = "0"
                If aktuzivatel(ii).vysledek_PZ3 = "" Then aktuzivatel(ii).vysledek_PZ3 = "0"
                If aktuzivatel(ii).vysledek_PZ4 = "" Then aktuzivatel(ii).vysledek_PZ4 = "0"
                If aktuzivatel(ii).vysledek_PZ5 = "" Then aktuzivatel(ii).vysledek_PZ5 = "0"
                If aktuzivatel(ii).vysledek_PZ6 = "" Then aktuzivatel(ii).vysledek_PZ6 = "0"
                If aktuzivatel(ii).vysledek_PZ7 = "" Then aktuzivatel(ii).vysledek_PZ7 = "0"
                If aktuzivatel(ii).vysledek_PZ8 = "" Then aktuzivatel(ii).vysledek_PZ8 = "0"
                If aktuzivatel(ii).vysledek_PZ9 = "" Then aktuzivatel(ii).vysledek_PZ9 = "0"
                If aktuzivatel(ii).vysledek_PZ10 = "" Then aktuzivatel(ii).vysledek_PZ10 = "0"

                If aktuzivatel(ii).vysledek_PF1 = "" Then aktuzivatel(ii).vysledek_PF1 = "0"
                If aktuzivatel(ii).vysledek_PF2 = "" Then aktuzivatel(ii).vysledek_PF2 = "0"
                If aktuzivatel(ii).vysledek_PF3 = "" Then aktuzivatel(ii).vysledek_PF3 = "0"

                If aktuzivatel(ii).vysledek_F1 = "" Then aktuzivatel(ii).vysledek_F1 = "///"
                If aktuzivatel(ii).vysledek_F2 = "" Then aktuzivatel(ii).vysledek_F2 = "///"
                If aktuzivatel(ii).vysledek_F3 = "" Then aktuzivatel(ii).vysledek_F3 = "///"

            Next
        Next


        'nasledne nacteni nazvu do listboxu
        For i = 0 To aktuzivatel.Count - 1
            ' Only slots with a positive id are listed, so a record with id 0 or no id element is
            ' loaded but not shown. List box positions can then differ from array indexes.
            If aktuzivatel(i).id > 0 Then
                ListBox_Seznam_zavodniku.Items.Add(aktuzivatel(i).jmeno)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Removes the first uzivatel element whose id child text equals uzivatelID formatted as a
    ''' string, then saves users_doc to xml_users_file. For example, 7 becomes '7' and is compared
    ''' as text, so an id written as 07 would not match. With no Return statement, callers receive
    ''' Nothing.
    ''' </summary>
    Public Function delete_uzivatele_XML(uzivatelID As Single) As Object


        'document objekt
        Dim node As XmlNode = users_doc.SelectSingleNode(String.Format("sorgdata/uzivatel[id = '{0}']", uzivatelID))

        ' If no element matches, nothing is removed, but the document is still saved below.
        If node IsNot Nothing Then
            node.ParentNode.RemoveChild(node)
        End If


        ' Writes the whole in-memory document, so any other pending edits in users_doc are written
        ' as well.
        users_doc.Save(xml_users_file)
    End Function

    ''' <summary>
    ''' Deletes the entry selected in ListBox1_databaze after the user confirms. It refuses when
    ''' nothing is selected or when only one entry is left.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' -1 means nothing is selected.
        If Me.ListBox1_databaze.SelectedIndex = -1 Then
            MsgBox(loader.lng_noselect, MsgBoxStyle.Critical)
        ElseIf Me.ListBox1_databaze.Items.Count = 1 Then
            ' Refuses to delete the last remaining entry, so this button cannot empty the list.
            MsgBox(loader.lng_onemustbe, MsgBoxStyle.Critical)
        Else
            ' The confirmation text joins the language string with the name currently shown in
            ' TextBox1_database_jmeno.
            If MsgBox(loader.lng_doyoudelete & Me.TextBox1_database_jmeno.Text & " ?!", MsgBoxStyle.YesNo, "!! POZOR!!") = MsgBoxResult.Yes Then
                ' The id is taken from TextBox1_database_ID, not from the list selection, and is
                ' converted to Single; non-numeric text throws here.
                Dim deleted As Single = TextBox1_database_ID.Text
                delete_uzivatele_XML(deleted)
                ' Reloads so that the list box reflects the removal before the selection moves to
                ' its last item.
                nacti_z_xml_uzivatele(0)
                Me.ListBox1_databaze.SelectedIndex = (Me.ListBox1_databaze.Items.Count - 1)
            End If
        End If

        ' Runs on every path, including refusals and a No answer, so the list is reloaded and
        ' vyselektovat_pouzite is reapplied even when nothing was deleted.
        nacti_z_xml_uzivatele(0)
        vyselektovat_pouzite()
    End Sub

    ''' <summary>
    ''' The text of loader.Label3 acts as a mode switch: "include" calls includni_do_souteze, and
    ''' any other text calls posun_doleva.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If loader.Label3.Text = "include" Then
            includni_do_souteze()

        Else
            posun_doleva()

        End If


    End Sub

End Class
