''' <summary>
''' Builds an HTML results sheet for one contest from the result controls on the core form, then
''' hands that file to core for printing or saving. Load fills four output options, and printhtml
''' reads their check states while it writes each table cell. Both buttons call printhtml first and
''' then rebuild the same file path, which depends on the htmlout field that printhtml sets. When
''' core.kontrola2 is False, no file is written and each button closes the form without printing or
''' saving. The selection handler clears the other two of the line-break, points-only and
''' formatted-results options when one of them is selected while checked; the colour option stays
''' independent.
''' </summary>
Public Class tiskovy_formular_7
    Private Sub tiskovy_formular_7_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The caption and the category label come from shared localisation strings and from the
        ' category combo box on the core form.
        Me.Text = loader.lng_cmpltres
        kat.Text = core.volbakategorie.SelectedItem
        Button1.Text = loader.lng_savetohtml
        ' The order of these Add calls fixes indices 0 to 3, and both printhtml and the selection
        ' handler use those indices, so inserting an option here would shift every check.
        CheckedListBox1.Items.Add(loader.lng_color)
        CheckedListBox1.Items.Add(loader.lng_breakresults)
        CheckedListBox1.Items.Add(loader.lng_printonlypoints)
        CheckedListBox1.Items.Add(loader.lng_niceresults)
        Dim o As Integer
        ' Every option is checked first and then items 1 and 2 are cleared, so the defaults are
        ' colour and formatted results on, with line breaks and points only off.
        For o = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(o, True)
        Next
        CheckedListBox1.SetItemChecked(1, False)
        CheckedListBox1.SetItemChecked(2, False)


    End Sub
    ''' <summary>
    ''' htmlout holds the localised title part of the file name. printhtml sets it, and the button
    ''' handlers reuse it to rebuild the path, so it stays Nothing until printhtml has run with
    ''' core.kontrola2 True.
    ''' </summary>
    Dim htmlout As String
    ''' <summary>
    ''' Writes the page in one pass: the head, a header line, optional contest details, then one
    ''' table row per competitor, with the final columns first and the qualifying columns after
    ''' them. Every data cell copies its text from the matching core control. When option 0 is
    ''' checked it also copies that control's background colour, so the file mirrors the results
    ''' screen.
    ''' </summary>
    Private Sub printhtml()

        ' When this check fails, the user sees lng_notrozl and no file is opened or changed.
        If core.kontrola2 = True Then

            Dim arruzky As Integer = 0

            ' Core's Button45 is enabled as soon as the check passes, before the file is opened,
            ' so it stays enabled even if writing later throws.
            core.Button45.Enabled = True
            Dim barvacontrol1 As String
            ' A tf7sofiko text of exactly "1" selects the lng_html13 title and also turns on the
            ' contest details block below. Any other text uses lng_html2 and skips that block.
            If tf7sofiko.Text = "1" Then
                htmlout = loader.lng_html13

            Else
                htmlout = loader.lng_html2

            End If

            ' The path is core.path_save, the separator, a relative "..\tisk\" step, then
            ' name_title.html. StreamWriter with only a path overwrites an existing file and
            ' writes UTF-8, which matches the charset meta line. Using flushes and closes the file
            ' even if a later write throws.
            Using writer As New IO.StreamWriter(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & htmlout & ".html")
            writer.WriteLine("<html>")
            writer.WriteLine("<head>")
            writer.WriteLine("<META http-equiv='Content-Type' content='text/html; charset=utf-8'>")
            writer.WriteLine("<meta http-equiv='Content-Style-Type' content='text/css'>")
            writer.WriteLine("<META http-equiv='CONTENT-LANGUAGE' content='CS'>")
            ' The same name_title string is reused for the keywords, description and title, so the
            ' browser title matches the file name.
            writer.WriteLine("<META name='keywords' content='" & loader.loader_soutezname & "_" & htmlout & "'>")
            writer.WriteLine("<META name='description' content='" & loader.loader_soutezname & "_" & htmlout & "'>")
            writer.WriteLine("<META name='robots' content='ALL, FOLLOW'>")
            writer.WriteLine("<META http-equiv='Cache-Control' content='no-cache'>")
            writer.WriteLine("<META http-equiv='pragma' content='no-cache'>")
            writer.WriteLine("<META http-equiv='Expires' content='-1'>")

            writer.WriteLine("<title>" & loader.loader_soutezname & "_" & htmlout & "</title>")
            writer.WriteLine("<style>")
            ' Results tables get bordered 12px cells. The class 'empty' drops the borders and uses
            ' bold 14px for the header and footer layout tables.
            writer.WriteLine("table,tr,td,th {border: 1px solid black;font-family:arial; font-size:12px}")
            writer.WriteLine("body, p {font-family:arial; font-size:12px}")
            writer.WriteLine("table.empty,tr.empty,td.empty,th.empty {border: 0px solid black;font-family:arial; font-size:14px; font-weight: bold;}")
            writer.WriteLine("</style>")
            writer.WriteLine("</head>")


            writer.WriteLine("<body>")
            writer.WriteLine("<br><table class='empty' width='100%' >")
            ' Now is concatenated as text, so the timestamp uses the current culture's general
            ' date format.
            writer.WriteLine("<tr class='empty'><td class='empty' align='left' width='50%'>" & core.desc & " - " & Now & "</td>")
            writer.WriteLine("<td class='empty' align='right' width='50%'>" & loader.header1 & "</td>")
            writer.WriteLine("</tr>")

            writer.WriteLine("</table><br><br>")

            ' The contest detail rows pair a localised label with the text of core TextBox21 to
            ' TextBox33 in a fixed order.
            If tf7sofiko.Text = "1" Then
                writer.WriteLine("<table border='0' >")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestnumber & "</td><td width='500px'>" & core.TextBox28.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestdate & "</td><td width='500px'>" & core.TextBox27.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestcategory & "</td><td width='500px'>" & core.TextBox26.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestplace & "</td><td width='500px'>" & core.TextBox25.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestclub & "</td><td width='500px'>" & core.TextBox32.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestcname & "</td><td width='500px'>" & core.TextBox31.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestcadress & "</td><td width='500px'>" & core.TextBox30.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestcemail & "</td><td width='500px'>" & core.TextBox33.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestctel & "</td><td width='500px'>" & core.TextBox29.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestorg & "</td><td width='500px'>" & core.TextBox24.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestbos & "</td><td width='500px'>" & core.TextBox23.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestjury & "</td><td width='500px'>" & core.TextBox22.Text & "</td></tr>")
                writer.WriteLine("<tr><td width='200px' align='right'>" & loader.lng_fcontestweather & "</td><td width='500px'>" & core.TextBox21.Text & "</td></tr>")

                writer.WriteLine("</table><br><br>")
            End If
            writer.WriteLine("<table border='1' >")

            writer.WriteLine("<tr>")
            writer.WriteLine(loader.lng_cmpltres & "<br>")

            ' This counts the columns to the left of the qualifying block that a non-finalist row
            ' must span in the colspan cells further down. That is the complete total,
            ' pocetfinkol - 1 flights and the pen
            ' column, so pocetfinkol + 1. Example: pocetfinkol = 3 gives 4 (complete, 2 flights,
            ' pen), or 5 when the recount column is also shown. The position column is covered
            ' separately in the colspan cells further down.
            arruzky = core.pocetfinkol + 1

            ' Final columns exist only when pocetfinkol is above 1. With 0 or 1 the flight loop
            ' below runs zero times and the table starts at the qualifying position.
            If core.pocetfinkol > 1 Then
                writer.WriteLine("<th valign='top' width='30 px'>" & loader.lng_poss & "</th>")
                ' The recount column depends on index 0 of ComboBox_prepna1000celkove in both the
                ' final and the qualifying block. arruzky grows by one so that the dash span in
                ' non-final rows still covers it.
                If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then
                    writer.WriteLine("<th valign='top' width='50 px'>" & loader.lng_recoun & "</th>")
                    arruzky = arruzky + 1
                End If
                writer.WriteLine("<th valign='top' width='50 px'>" & loader.lng_complete & "</th>")
            End If
            Dim u As Single
            ' Flight headers are numbered 1 to pocetfinkol - 1; for example, pocetfinkol 4 gives
            ' three flight columns.
            For u = 1 To core.pocetfinkol - 1
                writer.WriteLine("<th valign='top' width='200 px'>" & loader.lng_ffly & " " & u & " </th>")
            Next
            If core.pocetfinkol > 1 Then writer.WriteLine("<th valign='top' width='200 px'>pen</th>")
            ' The qualifying headers are position, name, optional recount, total, one column per
            ' round, then pen. Every row must write its cells in this same order to stay under the
            ' right header.
            writer.WriteLine("<th valign='top' width='30 px'>" & loader.lng_baseposs & "</th>")
            writer.WriteLine("<th valign='top' width='50 px'>" & loader.lng_compname & "</th>")

            If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then writer.WriteLine("<th valign='top' width='75 px'>" & loader.lng_recoun & "</th>")
            writer.WriteLine("<th valign='top' width='75 px'>" & loader.lng_complete & "</th>")
            Dim i As Object

            'prepocty soutez qq

            For i = 1 To core.pocetzaklkol
                ' Round titles come from core.nazvyletovychuloh starting at index 1. i is an
                ' Object here and is used as a number through late binding.
                writer.WriteLine("<th valign='top' width='200 px' >" & i & " " & loader.lng_round & " " & core.nazvyletovychuloh(i) & "</th>")
            Next

            writer.WriteLine("<th valign='top' width='200 px'>pen</th>")

            Dim kontrolnipromenna4 As Single
            ' kontrolnipromenna4 is how many leading rows get real final cells: all competitors in
            ' either air-combat mode, otherwise the number of final starting places. Example: with
            ' 10 competitors and 4 places, rows 0 to 3 get final cells and rows 4 to 9 get dashes.
            If core.isAIRCOMBAT_WW1 = True Or core.isAIRCOMBAT_WW2 = True Then
                kontrolnipromenna4 = core.pocetsoutezicich
            Else
                kontrolnipromenna4 = core.pocetstartovistfinale
            End If

            Dim barvav1, barvav2, barvav3 As String

            ' Row i reads index i of every core array, so all of those arrays share one row order.
            For i = 0 To core.pocetsoutezicich - 1
                writer.WriteLine("<tr>")
                'prepocty finale qq

                If core.pocetfinkol > 1 Then
                    If i < kontrolnipromenna4 Then


                        ' Each colour channel becomes a decimal string, Hex turns it back into a
                        ' number and formats it, and PadLeft keeps two digits. Example: R 255, G
                        ' 5, B 0 give "FF", "05" and "00", so the colour is "FF0500". The same
                        ' steps run before every coloured cell.
                        barvav1 = core.superfinalovapozice(i).BackColor.R.ToString
                        barvav2 = core.superfinalovapozice(i).BackColor.G.ToString
                        barvav3 = core.superfinalovapozice(i).BackColor.B.ToString
                        barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)

                        ' Item 0 is the colour option,
                        ' item 1 line breaks, item 2 points only and item 3 formatted results. The
                        ' indices follow the Add order in tiskovy_formular_7_Load.
                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            ' Option 0 only decides whether a bgcolor attribute is written; the
                            ' cell text is the same either way.
                            writer.WriteLine("<td  align='center'bgcolor='#" & barvacontrol1 & "'>" & core.superfinalovapozice(i).Text & "</td>")
                        Else
                            writer.WriteLine("<td align='center'>" & core.superfinalovapozice(i).Text & "</td>")
                        End If

                        'prepzct pocitane superfinale
                        If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then

                            ' The prep_superfinale colour is computed under the same combo
                            ' condition as the cell below, so that cell never uses the colour left
                            ' over from the position cell.
                            barvav1 = core.prep_superfinale(i).BackColor.R.ToString
                            barvav2 = core.prep_superfinale(i).BackColor.G.ToString
                            barvav3 = core.prep_superfinale(i).BackColor.B.ToString
                            barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)

                        End If
                        If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then
                            If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                                writer.WriteLine("<td  align='center'  bgcolor='#" & barvacontrol1 & "'>" & core.prep_superfinale(i).Text & "</td>")
                            Else
                                writer.WriteLine("<td align='center' >" & core.prep_superfinale(i).Text & "</td>")
                            End If

                        End If


                        'prepocty finalovaarruz: qqq

                        barvav1 = core.finalova_vysledektextbox(0, i).BackColor.R.ToString
                        barvav2 = core.finalova_vysledektextbox(0, i).BackColor.G.ToString
                        barvav3 = core.finalova_vysledektextbox(0, i).BackColor.B.ToString
                        barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)
                        ' Column 0 of finalova_vysledektextbox holds the complete final score, and
                        ' columns 1 to pocetfinkol - 1 hold the individual flights.
                        If core.pocetfinkol > 1 Then
                            If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                                writer.WriteLine("<td align='center'  bgcolor='#" & barvacontrol1 & "'>" & core.finalova_vysledektextbox(0, i).Text & "</td>")
                            Else
                                writer.WriteLine("<td align='center' >" & core.finalova_vysledektextbox(0, i).Text & "</td>")
                            End If

                        End If


                        Dim n As Single
                        ' Each flight cell goes through the same option chain: points only, then
                        ' line breaks, then formatted results, then colour.
                        For n = 1 To core.pocetfinkol - 1
                            Dim radkybunky() As String
                            Dim bunka As String
                            Dim radky() As String

                            ' Points only keeps the first line of the cell text. Split on an empty
                            ' text returns one empty element, so radky(0) exists even for a blank
                            ' cell.
                            If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                                'novy code 13.07.2013
                                radky = Split(core.finalova_vysledektextbox(n, i).Text, vbNewLine)
                                bunka = radky(0)
                                'end of novy code 13.07.2013

                            Else
                                bunka = core.finalova_vysledektextbox(n, i).Text
                            End If
                            ' Line breaks turns each CR-LF in the text built so far into <br>.
                            ' Without it, the browser shows a multi-line cell as one line
                            ' separated by spaces.
                            If CheckedListBox1.GetItemCheckState(1) = CheckState.Checked Then
                                bunka = Replace(bunka, vbNewLine, "<br>")

                            End If

                            ' Formatted results replaces whatever the two steps above produced.
                            ' radkybunky(1) is passed to niceresults; a one-line cell gets an empty second
                            ' line. With points only also checked, just the formatted second line is
                            ' written.
                            If CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then
                                ' Adding vbNewLine before Split guarantees at least two elements,
                                ' so radkybunky(1) always exists. Example: "85" splits to "85" and
                                ' "", while "85" + newline + "12 s" splits to "85", "12 s" and an
                                ' unused "".
                                radkybunky = Split(core.finalova_vysledektextbox(n, i).Text & vbNewLine, vbNewLine)
                                Dim prvniradek As String
                                If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                                    prvniradek = ""
                                Else
                                    prvniradek = radkybunky(0) & "<br>"
                                End If
                                ' Without points only, the cell shows the first line, a <br>, then
                                ' niceresults of the second line. Any lines after the second are
                                ' not printed.
                                bunka = prvniradek & core.niceresults(radkybunky(1))
                            End If
                            barvav1 = core.finalova_vysledektextbox(n, i).BackColor.R.ToString
                            barvav2 = core.finalova_vysledektextbox(n, i).BackColor.G.ToString
                            barvav3 = core.finalova_vysledektextbox(n, i).BackColor.B.ToString
                            barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)
                            If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                                writer.WriteLine("<td align='center' bgcolor='#" & barvacontrol1 & "'>" & bunka & "</td>")
                            Else
                                writer.WriteLine("<td align='center'>" & bunka & "</td>")
                            End If
                        Next


                        'pen superfinaly
                        barvav1 = core.pensf(i).BackColor.R.ToString
                        barvav2 = core.pensf(i).BackColor.G.ToString
                        barvav3 = core.pensf(i).BackColor.B.ToString
                        barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)
                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' bgcolor='#" & barvacontrol1 & "'>" & core.pensf(i).Text & "</td>")
                        Else
                            writer.WriteLine("<td align='center'>" & core.pensf(i).Text & "</td>")
                        End If

                    Else
                        ' A row outside the final gets one dash cell spanning arruzky columns and
                        ' a second dash cell, so its qualifying cells line up under their headers.
                        writer.WriteLine("<td  colspan=" & arruzky & ">--</td>")
                        writer.WriteLine("<td  colspan='1'>--</td>")

                    End If
                End If
                'konec  superfinale

                'prepocty finalova qq
                barvav1 = core.finalovapozice(i).BackColor.R.ToString
                barvav2 = core.finalovapozice(i).BackColor.G.ToString
                barvav3 = core.finalovapozice(i).BackColor.B.ToString
                barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)
                ' Rows below pocetstartovistfinale get an asterisk after the qualifying position.
                ' This uses pocetstartovistfinale even in air-combat mode, where every row has
                ' final cells.
                If i < core.pocetstartovistfinale Then
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center'  bgcolor='#" & barvacontrol1 & "'>" & core.finalovapozice(i).Text & "* </td>")
                    Else
                        writer.WriteLine("<td align='center' >" & core.finalovapozice(i).Text & " *</td>")
                    End If
                Else

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center'  bgcolor='#" & barvacontrol1 & "'>" & core.finalovapozice(i).Text & " </td>")


                    Else
                        writer.WriteLine("<td align='center' >" & core.finalovapozice(i).Text & " </td>")

                    End If

                End If

                ' Column 1 of finalovaarruz is the competitor name; it is printed bold and never
                ' coloured.
                writer.WriteLine("<td align='left' width='170px'><b>" & core.finalovaarruz(1, i).Text & " </b></td>")

                'prepocty 1000ciselnych vysledku
                barvav1 = core.finalovasectvys_prep(i).BackColor.R.ToString
                barvav2 = core.finalovasectvys_prep(i).BackColor.G.ToString
                barvav3 = core.finalovasectvys_prep(i).BackColor.B.ToString
                ' The colour of finalovasectvys_prep is computed on every row but written only
                ' when the recount column is shown.
                barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)

                ' The recount cell is written under the same condition as its header above,
                ' keeping the columns aligned.
                If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & barvacontrol1 & "'>" & core.finalovasectvys_prep(i).Text & "</td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & core.finalovasectvys_prep(i).Text & " </td>")
                    End If
                End If

                barvav1 = core.finalovasectvys(i).BackColor.R.ToString
                barvav2 = core.finalovasectvys(i).BackColor.G.ToString
                barvav3 = core.finalovasectvys(i).BackColor.B.ToString
                barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    writer.WriteLine("<td align='center' width='20px' bgcolor='#" & barvacontrol1 & "'>" & core.finalovasectvys(i).Text & " </td>")
                Else
                    writer.WriteLine("<td align='center' width='20px' >" & core.finalovasectvys(i).Text & " </td>")
                End If
                Dim u1 As Single
                ' Qualifying round u1 reads column u1 + 1 because column 1 holds the name. For
                ' example, round 1 reads column 2, and round pocetzaklkol reads column
                ' pocetzaklkol + 1.
                For u1 = 1 To core.pocetzaklkol
                    Dim radky() As String
                    Dim bunka As String

                    If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                        'novy code 13.07.2013
                        radky = Split(core.finalovaarruz(u1 + 1, i).Text, vbNewLine)
                        bunka = radky(0)
                        'end of novy code 13.07.2013

                    Else
                        bunka = core.finalovaarruz(u1 + 1, i).Text
                    End If
                    If CheckedListBox1.GetItemCheckState(1) = CheckState.Checked Then
                        bunka = Replace(bunka, vbNewLine, "<br>")

                    End If

                    ' Same rule as in the final flights: a one-line cell gets an empty second line,
                    ' and this result overrides the points-only and line-break output.
                    If CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then
                        Dim radkybunky() As String
                        radkybunky = Split(core.finalovaarruz(u1 + 1, i).Text & vbNewLine, vbNewLine)
                        Dim prvniradek As String
                        If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                            prvniradek = ""
                        Else
                            prvniradek = radkybunky(0) & "<br>"
                        End If
                        bunka = prvniradek & core.niceresults(radkybunky(1))
                    End If
                    barvav1 = core.finalovaarruz(u1 + 1, i).BackColor.R.ToString
                    barvav2 = core.finalovaarruz(u1 + 1, i).BackColor.G.ToString
                    barvav3 = core.finalovaarruz(u1 + 1, i).BackColor.B.ToString
                    barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        ' Strike-through is chosen by comparing Color.ToString with the text of
                        ' two named colours, so only a BackColor set from those named colours
                        ' matches. A colour with the same RGB built from ARGB values prints as
                        ' "Color [A=..., R=..., ...]" and is not struck. The rule applies whether
                        ' or not colour output is on.
                        If core.finalovaarruz(u1 + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.finalovaarruz(u1 + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                            writer.WriteLine("<td align='center' width='20px' bgcolor='#" & barvacontrol1 & "'><span style='text-decoration: line-through'>" & bunka & "</span></td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px' bgcolor='#" & barvacontrol1 & "'><span style='text-decoration: none'>" & bunka & "</span></td>")

                        End If
                    Else
                        'novy blok 8.11.2014

                        If core.finalovaarruz(u1 + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.finalovaarruz(u1 + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                            writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & bunka & "</span></td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & bunka & "</span></td>")

                        End If

                        'end of novy blok 8.11.2014

                    End If

                Next
                ' The qualifying pen cell is the last cell of each row, matching the last header.
                barvav1 = core.penf(i).BackColor.R.ToString
                barvav2 = core.penf(i).BackColor.G.ToString
                barvav3 = core.penf(i).BackColor.B.ToString
                barvacontrol1 = Hex(barvav1).PadLeft(2, "0"c) & Hex(barvav2).PadLeft(2, "0"c) & Hex(barvav3).PadLeft(2, "0"c)
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    writer.WriteLine("<td align='center' bgcolor='#" & barvacontrol1 & "'>" & core.penf(i).Text & "</td>")
                Else
                    writer.WriteLine("<td align='center'>" & core.penf(i).Text & "</td>")
                End If
                writer.WriteLine("</tr>")


            Next
            ' This closes the table; the footer below is a separate borderless two-column table.
            writer.WriteLine("    </tr> </table>")
            writer.WriteLine("<br><table width='100%' border='0px'>")
            writer.WriteLine("<tr>")
            ' The left and right footer texts come from loader and are written as they are, in
            ' bold.
            writer.WriteLine("<td width='50%'><p><strong>" & loader.footer1 & "</strong></p></td>")

            writer.WriteLine("<td width='50%'><p align='right'><strong>" & loader.footer2 & "</strong></p></td>")
            writer.WriteLine("</tr>")
            writer.WriteLine("</table>")
            writer.WriteLine(" </body>")
            writer.WriteLine(" </html>")
            End Using
        Else
            MsgBox(loader.lng_notrozl, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Print path: printhtml writes the file, then core.prepareprint gets a path built from the
    ''' same expression used when writing, so both must be changed together.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        printhtml()

        ' When the check failed, printhtml has already shown its message; the form closes without
        ' calling prepareprint.
        If Not core.kontrola2 Then Close() : Exit Sub
        core.prepareprint(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & htmlout & ".html")
        Close()
    End Sub

    ''' <summary>
    ''' Runs on selection changes and reads the check state of the newly selected item at that
    ''' moment. If that item is 1, 2 or 3 and is checked, the other two are cleared, and option 0 is
    ''' never touched. A check change without a selection change does not run this handler, so
    ''' printhtml still handles combinations such as points only together with formatted results.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        If CheckedListBox1.SelectedIndex = 3 And CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then
            CheckedListBox1.SetItemCheckState(2, CheckState.Unchecked)
            CheckedListBox1.SetItemCheckState(1, CheckState.Unchecked)
            System.Threading.Thread.Sleep(10)

        Else
            If CheckedListBox1.SelectedIndex = 2 And CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                CheckedListBox1.SetItemCheckState(3, CheckState.Unchecked)
                CheckedListBox1.SetItemCheckState(1, CheckState.Unchecked)
                System.Threading.Thread.Sleep(10)
            Else

                ' When the selected item is 0, or the selected item is unchecked, no branch
                ' matches and nothing changes.
                If CheckedListBox1.SelectedIndex = 1 And CheckedListBox1.GetItemCheckState(1) = CheckState.Checked Then
                    CheckedListBox1.SetItemCheckState(3, CheckState.Unchecked)
                    CheckedListBox1.SetItemCheckState(2, CheckState.Unchecked)
                    System.Threading.Thread.Sleep(10)
                Else
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Save path: the same as the print button, but the file goes to core.preparesave. The user is
    ''' then offered to open it, and Process.Start hands the .html path to the default program for
    ''' that file type.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        printhtml()
        ' As in the print button, a failed check closes the form before preparesave and before the
        ' open prompt.
        If Not core.kontrola2 Then Close() : Exit Sub
        core.preparesave(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & htmlout & ".html")
        Close()

        ' htmlout is a field, so it can still be
        ' read here after Close.
        If MsgBox(loader.lng_openfile, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then System.Diagnostics.Process.Start(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & htmlout & ".html")

    End Sub
End Class
