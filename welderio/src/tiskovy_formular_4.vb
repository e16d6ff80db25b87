' Lets the user choose which optional columns and whether cell colours go into a results table,
' then writes that table to an HTML file for printing or saving. The table is built from the
' controls held by core: position labels, name and round cells in arruz, totals, progress and
' penalty labels. It also uses competitor records looked up by the name text. Load fills the
' checked list with ten options, and printhtml reads them back by index only. Both buttons call
' printhtml first and re-check core.kontrola2 before handing the same file path to
' core.prepareprint or core.preparesave, so the path expression must stay identical in all four
' places.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Xml
Imports System.Drawing.Color
Public Class tiskovy_formular_4
   

    ''' <summary>
    ''' Sets the captions and adds the ten options in a fixed order: 0 colour, 1 points only, 2
    ''' club, 3 licence, 4 frequency, 5 age, 6 group, 7 country, 8 FAI LIC, 9 FAI ID. printhtml
    ''' tests these indexes directly, so inserting or reordering an item silently shifts which
    ''' column each checkbox controls.
    ''' </summary>
    Private Sub tiskovy_formular_4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = loader.lng_baseresults

        Button1.Text = loader.lng_printonprinters
        Button2.Text = loader.lng_saveintopc

        CheckedListBox1.Items.Add(loader.lng_color)
        CheckedListBox1.Items.Add(loader.lng_printonlypoints)
        CheckedListBox1.Items.Add(loader.lng_club)
        CheckedListBox1.Items.Add(loader.lng_lic)
        CheckedListBox1.Items.Add(loader.lng_freq)
        CheckedListBox1.Items.Add(loader.lng_age)
        CheckedListBox1.Items.Add(loader.lng_ingrp)
        CheckedListBox1.Items.Add(loader.lng_country)
        ' These two labels are literal text rather than loader strings, and the matching header
        ' cells in printhtml also use the same literal text.
        CheckedListBox1.Items.Add("FAI LIC")
        CheckedListBox1.Items.Add("FAI ID")
    End Sub

    ''' <summary>
    ''' Writes the whole page in one pass. The header row and each data row test the same conditions
    ''' in the same order, so the cells line up under the right headings. Any new column has to be
    ''' added in both places.
    ''' </summary>
    Private Sub printhtml()
        ' Declared as Object and reused as the loop counter for the round headers and then for the
        ' competitor rows; its value is also concatenated into the header text.
        Dim i As Object
        ' When kontrola2 is False, only a message is shown and no file is written. The callers
        ' then close the form without printing, saving or opening anything.
        If core.kontrola2 = True Then
            ' StreamWriter with a bare path creates or overwrites the file and writes UTF-8, which
            ' matches the charset meta tag below. The ..\tisk\ part resolves against the parent of
            ' path_save. The Using block closes the file before the buttons pass the path on.
            Using strOutputWriter As New StreamWriter(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html10 & ".html")
            Dim s As String
            strOutputWriter.WriteLine("<html>")
            strOutputWriter.WriteLine("<head>")
            strOutputWriter.WriteLine("<META http-equiv='Content-Type' content='text/html; charset=utf-8'>")
            strOutputWriter.WriteLine("<meta http-equiv='Content-Style-Type' content='text/css'>")
            strOutputWriter.WriteLine("<META http-equiv='CONTENT-LANGUAGE' content='CS'>")
            strOutputWriter.WriteLine("<META name='keywords' content='" & loader.loader_soutezname & "_" & loader.lng_html10 & "'>")
            strOutputWriter.WriteLine("<META name='description' content='" & loader.loader_soutezname & "_" & loader.lng_html10 & "'>")
            strOutputWriter.WriteLine("<META name='robots' content='ALL, FOLLOW'>")
            strOutputWriter.WriteLine("<META http-equiv='Cache-Control' content='no-cache'>")
            strOutputWriter.WriteLine("<META http-equiv='pragma' content='no-cache'>")
            strOutputWriter.WriteLine("<META http-equiv='Expires' content='-1'>")
            strOutputWriter.WriteLine("<title>" & loader.loader_soutezname & "_" & loader.lng_html10 & "</title>")
            strOutputWriter.WriteLine("<style>")
            strOutputWriter.WriteLine("table,tr,td,th {border: 1px solid black;font-family:arial; font-size:12px}")
            strOutputWriter.WriteLine("p {font-family:arial; font-size:12px}")
            strOutputWriter.WriteLine("table.empty,tr.empty,td.empty,th.empty {border: 0px solid black;font-family:arial; font-size:14px; font-weight: bold;}")
            strOutputWriter.WriteLine("</style>")
            strOutputWriter.WriteLine("</head>")
            strOutputWriter.WriteLine("<body>")
            strOutputWriter.WriteLine("<br><table class='empty' width='100%' >")
            ' Now is formatted with the current culture's date and time settings, so the printed
            ' timestamp follows the machine's regional format.
            strOutputWriter.WriteLine("<tr class='empty'><td class='empty' align='left' width='50%'>" & core.desc & " - " & Now & "</td>")
            strOutputWriter.WriteLine("<td class='empty' align='right' width='50%'>" & loader.header1 & "</td>")
            strOutputWriter.WriteLine("</tr>")
            strOutputWriter.WriteLine("</table><br><br>")
            strOutputWriter.WriteLine("<table>")
            strOutputWriter.WriteLine("<tr>")
            strOutputWriter.WriteLine("<p>" & loader.lng_baseresults & "</p>")

            ' From here the heading order is fixed: position, name, the optional columns 2 to 9,
            ' recount, complete, progress, one column per round, then pen.
            strOutputWriter.WriteLine("<th valign='top' width='50 px'>" & loader.lng_poss & "</th>")
            strOutputWriter.WriteLine("<th valign='top' width='200 px'>" & loader.lng_compname & "</th>")
            If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='100 px'>" & loader.lng_club & "</th>")
            If CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='150 px'>" & loader.lng_lic & "</th>")
            If CheckedListBox1.GetItemCheckState(4) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='100 px'>" & loader.lng_freq & "</th>")
            If CheckedListBox1.GetItemCheckState(5) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='100 px'>" & loader.lng_age & "</th>")
            If CheckedListBox1.GetItemCheckState(6) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='100 px'>" & loader.lng_ingrp & "</th>")
            If CheckedListBox1.GetItemCheckState(7) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='50 px'>" & loader.lng_country & "</th>")
            If CheckedListBox1.GetItemCheckState(8) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='50 px'>FAI LIC</th>")
            If CheckedListBox1.GetItemCheckState(9) = CheckState.Checked Then strOutputWriter.WriteLine("<th valign='top' width='50 px'>FAI ID</th>")
            ' The recount column appears only when ComboBox_prepocitavatna1000 has index 0; the
            ' data cell further down uses the same test, so both must change together.
            If core.ComboBox_prepocitavatna1000.SelectedIndex = 0 Then strOutputWriter.WriteLine("<th valign='top' width='75 px'>" & loader.lng_recoun & "</th>")
            strOutputWriter.WriteLine("<th valign='top' width='75 px'>" & loader.lng_complete & "</th>")
            strOutputWriter.WriteLine("<th valign='top' width='75 px'>" & loader.lng_progress & "</th>")
            ' The number of round columns is SelectedIndex + 1, so index 2 prints rounds 1 to 3.
            ' Round titles come from nazvyletovychuloh starting at 1. An index of -1 gives no
            ' round columns.
            For i = 1 To core.zakladnivysledkypokolech.SelectedIndex + 1
                strOutputWriter.WriteLine("<th valign='top' width='200 px' >" &
                                          i & " " & loader.lng_round & " " & core.nazvyletovychuloh(i) & "</th>")
            Next
            strOutputWriter.WriteLine("<th valign='top' width='75 px' >pen</th>")
            Dim s1 As String
            Dim s2 As String
            Dim s3 As String

            ' One table row per competitor, indexes 0 to pocetsoutezicich - 1. With zero
            ' competitors only the header row is written.
            For i = 0 To core.pocetsoutezicich - 1
                strOutputWriter.WriteLine("<tr>")
                '    '===================pocitadlo==================================
                '    '========Startovni poradi==================================
                s1 = core.pozice(i).BackColor.R.ToString
                s2 = core.pozice(i).BackColor.G.ToString
                s3 = core.pozice(i).BackColor.B.ToString
                ' Each channel byte becomes a decimal string, Hex turns it back into a number and
                ' returns uppercase hex, and PadLeft forces two digits. For example, R=255, G=8,
                ' B=0 gives FF, 08 and 00, so the result is FF0800 for the bgcolor attribute.
                s = Hex(s1).PadLeft(2, "0"c) & Hex(s2).PadLeft(2, "0"c) & Hex(s3).PadLeft(2, "0"c)

                ' Rows whose index is below pocetstartovistfinale are marked with an asterisk when
                ' a finale option (index 1 or higher) is chosen. With 10 finale starters, rows 0
                ' to 9 are marked.
                If i < core.pocetstartovistfinale And core.volbafinale.SelectedIndex >= 1 Then

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        strOutputWriter.WriteLine("<td align='center' width='20px'  bgcolor='#" & s & "'>" & core.pozice(i).Text & "* </td>")
                    Else
                        strOutputWriter.WriteLine("<td align='center' width='20px'>" & core.pozice(i).Text & " *</td>")
                    End If
                Else

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        strOutputWriter.WriteLine("<td align='center' width='20px'  bgcolor='#" & s & "'>" & core.pozice(i).Text & " </td>")
                    Else
                        strOutputWriter.WriteLine("<td align='center' width='20px'>" & core.pozice(i).Text & " </td>")
                    End If

                End If
                ' This name text is also the key passed to najdi_uzivatele_dle_listboxjmena for
                ' every competitor field below, so the lookup depends on the cell holding exactly
                ' the listed name.
                strOutputWriter.WriteLine("<td align='left' width='250px'><b>" & core.arruz(1, i).Text & " </b></td>")

                Dim tym As String


                ' A non-zero group number n selects XML elements named team followed by n, so
                ' group 3 reads team3. If several such elements exist, the last one's text wins.
                ' If none exists, tym stays Nothing and & turns it into an empty cell. Group 0
                ' prints a dash.
                If core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).veskupine.ToString <> "0" Then
                    Dim nodeList_2 As Xml.XmlNodeList = core.actual_contest_xml.GetElementsByTagName("team" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).veskupine.ToString)
                    For Each node As XmlElement In nodeList_2
                        tym = node.InnerText
                    Next
                Else
                    tym = "-"
                End If

                Dim vekovakat As String

                ' Only categories 0, 1 and 2 are mapped. Any other value leaves vekovakat as
                ' Nothing, which prints as an empty age cell.
                If core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).kategorie = 0 Then vekovakat = loader.lng_agecatsen
                If core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).kategorie = 1 Then vekovakat = loader.lng_agecatjun
                If core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).kategorie = 2 Then vekovakat = loader.lng_agecatpup

                ' Data cells for options 2 to 9, written in the same order as their headings so
                ' the columns match.
                If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='100 px'>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).klub & "</td>")
                If CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='150 px'>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).licencenat & "</td>")
                If CheckedListBox1.GetItemCheckState(4) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='100 px'>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).frekvence & "</td>")
                If CheckedListBox1.GetItemCheckState(5) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='100 px'>" & vekovakat & "</td>")
                If CheckedListBox1.GetItemCheckState(6) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='100 px'>" & tym & "</td>")
                If CheckedListBox1.GetItemCheckState(7) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='50 px'>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).stat & "</td>")
                If CheckedListBox1.GetItemCheckState(8) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='150 px'>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).licencefai & "</td>")
                If CheckedListBox1.GetItemCheckState(9) = CheckState.Checked Then strOutputWriter.WriteLine("<td align='left' width='150 px'>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.arruz(1, i).Text)).faiid & "</td>")


                '    '========Startovni poradi==================================
                '    '===================pocitadlo==================================

                s1 = core.sectvys_prep(i).BackColor.R.ToString
                s2 = core.sectvys_prep(i).BackColor.G.ToString
                s3 = core.sectvys_prep(i).BackColor.B.ToString

                s = Hex(s1).PadLeft(2, "0"c) & Hex(s2).PadLeft(2, "0"c) & Hex(s3).PadLeft(2, "0"c)
                ' The recount cell uses the same combo test as its heading, so the column count
                ' per row stays equal to the header.
                If core.ComboBox_prepocitavatna1000.SelectedIndex = 0 Then
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        strOutputWriter.WriteLine("<td align='center' width='20px' bgcolor='#" & s & "'>" & core.sectvys_prep(i).Text & " </td>")
                    Else
                        strOutputWriter.WriteLine("<td align='center' width='20px' >" & core.sectvys_prep(i).Text & " </td>")
                    End If
                End If
                '    '===================pocitadlo==================================
                '====================celkoveskore====================================
                s1 = core.sectvys(i).BackColor.R.ToString
                s2 = core.sectvys(i).BackColor.G.ToString
                s3 = core.sectvys(i).BackColor.B.ToString

                s = Hex(s1).PadLeft(2, "0"c) & Hex(s2).PadLeft(2, "0"c) & Hex(s3).PadLeft(2, "0"c)
                ' The total cell is always written; option 0 only decides whether it carries the
                ' label's background colour.
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    strOutputWriter.WriteLine("<td align='center' width='20px' bgcolor='#" & s & "'>" & core.sectvys(i).Text & " </td>")
                Else
                    strOutputWriter.WriteLine("<td align='center' width='20px' >" & core.sectvys(i).Text & " </td>")
                End If
                '====================celkoveskore====================================

                '    '====================prubezneporadi====================================
                s1 = core.postuplabel(i).BackColor.R.ToString
                s2 = core.postuplabel(i).BackColor.G.ToString
                s3 = core.postuplabel(i).BackColor.B.ToString

                s = Hex(s1).PadLeft(2, "0"c) & Hex(s2).PadLeft(2, "0"c) & Hex(s3).PadLeft(2, "0"c)
                ' The progress cell comes from postuplabel, coloured only when option 0 is
                ' checked.
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    strOutputWriter.WriteLine("<td align='center' width='20px' bgcolor='#" & s & "'>" & core.postuplabel(i).Text & " </td>")
                Else
                    strOutputWriter.WriteLine("<td align='center' width='20px' >" & core.postuplabel(i).Text & " </td>")
                End If
                '    '====================prubezneporadi====================================

                For k = 1 To core.zakladnivysledkypokolech.SelectedIndex + 1

                    ' Round k is read from column 1 + k because column 1 of arruz holds the name,
                    ' so round 1 is column 2.
                    s1 = core.arruz(1 + k, i).BackColor.R.ToString
                    s2 = core.arruz(1 + k, i).BackColor.G.ToString
                    s3 = core.arruz(1 + k, i).BackColor.B.ToString

                    s = Hex(s1).PadLeft(2, "0"c) & Hex(s2).PadLeft(2, "0"c) & Hex(s3).PadLeft(2, "0"c)
                    Dim radky() As String
                    Dim result_l As String
                    ' With option 1 checked, only the first line of the cell, the points, is
                    ' printed. Otherwise the first line is followed by a break and the second line
                    ' run through core.niceresults. For example, 850 over 12.3 becomes 850<br>
                    ' plus niceresults of 12.3. Any lines after the second are dropped.
                    If CheckedListBox1.GetItemCheckState(1) = CheckState.Checked Then
                        radky = Split(core.arruz(1 + k, i).Text, vbNewLine)
                        result_l = radky(0)
                    Else

                        ' A cell without a line break gets an empty second line.
                        radky = Split(core.arruz(1 + k, i).Text & vbNewLine, vbNewLine)
                        result_l = radky(0) & "<br>"
                        result_l = result_l & core.niceresults(radky(1))
                    End If
                    ' The split leaves no newline in the first line, so any line break still
                    ' present here can only come from the niceresults text; it becomes an HTML
                    ' break.
                    result_l = Replace(result_l, vbNewLine, "<br>")

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        ' Strike-through is chosen by comparing Color.ToString with the
                        ' named-colour text. Only colours set as the named PaleVioletRed or
                        ' GreenYellow match. A colour with the same RGB built by FromArgb prints
                        ' as A=, R=, G=, B= values and will not be struck through.
                        If core.arruz(1 + k, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.arruz(1 + k, i).BackColor.ToString = "Color [GreenYellow]" Then
                            strOutputWriter.WriteLine("<td align='center' width='20px' bgcolor='#" & s & "'><span style='text-decoration: line-through'>" & result_l & "</span></td>")
                        Else
                            strOutputWriter.WriteLine("<td align='center' width='20px' bgcolor='#" & s & "'><span style='text-decoration: none'>" & result_l & "</span></td>")
                        End If
                    Else
                        If core.arruz(1 + k, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.arruz(1 + k, i).BackColor.ToString = "Color [GreenYellow]" Then
                            strOutputWriter.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & result_l & "</span></td>")
                        Else
                            strOutputWriter.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & result_l & "</span></td>")
                        End If
                    End If

                Next
                '    ''penalizace
                s1 = core.pen(i).BackColor.R.ToString
                s2 = core.pen(i).BackColor.G.ToString
                s3 = core.pen(i).BackColor.B.ToString

                s = Hex(s1).PadLeft(2, "0"c) & Hex(s2).PadLeft(2, "0"c) & Hex(s3).PadLeft(2, "0"c)

                ' The penalty cell closes each row, matching the pen heading written after the
                ' round headings.
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    strOutputWriter.WriteLine("<td align='center' width='50px' bgcolor='#" & s & "'>" & core.pen(i).Text & " </td>")
                Else
                    strOutputWriter.WriteLine("<td align='center' width='50px' >" & core.pen(i).Text & " </td>")

                End If
                strOutputWriter.WriteLine("</tr>")
            Next
            strOutputWriter.WriteLine("    </tr> </table>")
            ' The infooporadi label text is copied as-is below the table, followed by the two
            ' footer cells.
            strOutputWriter.WriteLine("    <br>" & core.infooporadi.Text & "<br>")
            strOutputWriter.WriteLine("<br><table width='100%' border='0px'>")
            strOutputWriter.WriteLine("<tr>")
            strOutputWriter.WriteLine("<td width='50%'><p><strong>" & loader.footer1 & "</strong></p></td>")
            strOutputWriter.WriteLine("<td width='50%'><p align='right'><strong>" & loader.footer2 & "</strong></p></td>")
            strOutputWriter.WriteLine("</tr>")
            strOutputWriter.WriteLine("</table>")
            strOutputWriter.WriteLine(" </body>")
            strOutputWriter.WriteLine(" </html>")
            End Using

        Else
            ' loader.lng_notrozl is the text shown when kontrola2 is not True.
            MsgBox(loader.lng_notrozl, vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Prints by writing the HTML file and passing its path to core.prepareprint.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        printhtml()
        ' printhtml writes nothing when kontrola2 is False, so stopping here avoids handing
        ' prepareprint a path to a missing or older file.
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        ' This path must match the one built in printhtml character for character, or a different
        ' file would be printed.
        core.prepareprint(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html10 & ".html")
        Me.Close()
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Saves through core.preparesave using the same file, then offers to open it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        printhtml()
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        ' Same path expression as in printhtml and Button1_Click.
        core.preparesave(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html10 & ".html")
        ' Close is called before the question. The handler keeps running after Close returns, so
        ' the message box and Process.Start still run after the form is closed.
        Me.Close()
        If MsgBox(loader.lng_openfile, vbYesNo) = vbYes Then
            ' Process.Start is given the file path itself rather than a program name.
            Process.Start(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html10 & ".html")
        End If
    End Sub

End Class
