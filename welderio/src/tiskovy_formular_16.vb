''' <summary>
''' Writes the contest results as an HTML page and then hands the file to core for printing or
''' saving. On load the form fills a checked list, and the state of that list's first item decides
''' whether cell background colours are copied into the page. printhtml reads only shared state: the
''' contest details from core's text boxes, the result grids of core, whose cells each carry Text
''' and BackColor, and the labels and footers from loader. The text of spolecne chooses between four
''' category tables and one overall table. Each button handler must call printhtml first, then check
''' core.kontrola2 again, and build the same file path that printhtml wrote to.
''' </summary>
Public Class tiskovy_formular_16
    ''' <summary>
    ''' Runs once when the form loads. It appends the colour option and then ticks every entry in
    ''' the list, so a report keeps the cell colours unless the user unticks the option before
    ''' pressing a button. printhtml reads the check state of index 0 and never looks up the item by
    ''' its text.
    ''' </summary>
    Private Sub tiskovy_formular_16_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Add appends at the end of the list. The item at index 0, which printhtml reads, is this
        ' one only when nothing comes before it in the list.
        CheckedListBox1.Items.Add("Barevně")

        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub
    ''' <summary>
    ''' Builds the whole report in one pass, top to bottom: the document head, a table of contest
    ''' details, the result tables chosen by spolecne, and a footer table. Every value comes from
    ''' core and loader at the moment of the call, so the page shows whatever the grids hold right
    ''' then.
    ''' </summary>
    Private Sub printhtml()
        ' core.kontrola2 is the only gate. When it is False, no file is opened and the user sees
        ' only the message in the Else branch. Both button handlers test the same flag again after
        ' this call, so they skip their own step when nothing was written.
        If core.kontrola2 Then

            ' open file

            core.Button77.Enabled = True
            ' Button77 on core is enabled before the file is opened, so it stays enabled even if
            ' opening fails. A StreamWriter given only a path creates the file or overwrites an
            ' existing one, and it writes UTF-8, which matches the charset meta tag below. The
            ' tisk folder reached through the ..\tisk\ segment must already exist, or the
            ' constructor throws before anything is written.
            Using writer As New System.IO.StreamWriter(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html3 & ".html")

            writer.WriteLine("<html>")
            writer.WriteLine("<head>")
            writer.WriteLine("<META http-equiv='Content-Type' content='text/html; charset=utf-8'>")
            writer.WriteLine("<meta http-equiv='Content-Style-Type' content='text/css'>")
            writer.WriteLine("<META http-equiv='CONTENT-LANGUAGE' content='CS'>")
            ' The keywords, description and title all repeat the contest name joined to lng_html3
            ' by an underscore, the same string that names the file.
            writer.WriteLine("<META name='keywords' content='" & loader.loader_soutezname & "_" & loader.lng_html3 & "'>")
            writer.WriteLine("<META name='description' content='" & loader.loader_soutezname & "_" & loader.lng_html3 & "'>")
            writer.WriteLine("<META name='robots' content='ALL, FOLLOW'>")
            ' These three cache headers ask a browser to reload the page each time it is shown, so
            ' a report that is opened again shows the latest write and not a cached copy.
            writer.WriteLine("<META http-equiv='Cache-Control' content='no-cache'>")
            writer.WriteLine("<META http-equiv='pragma' content='no-cache'>")
            writer.WriteLine("<META http-equiv='Expires' content='-1'>")

            writer.WriteLine("<title>" & loader.loader_soutezname & "_" & loader.lng_html3 & "</title>")
            writer.WriteLine("<style>")
            ' The CSS border is set on every table, tr, td and th. The contest details table
            ' marked border='0' therefore still gets 1px lines around its cells.
            writer.WriteLine("table,tr,td,th {border: 1px solid black;font-family:arial; font-size:12px}")
            writer.WriteLine("body, p {font-family:arial; font-size:12px}")
            writer.WriteLine("</style>")
            writer.WriteLine("</head>")
            writer.WriteLine("<body>")
            ' The heading and all result column titles are fixed Czech text. Only the labels of
            ' the contest details come from loader.
            writer.WriteLine("<br><br><p align='center'><big><b><u>Výsledková listina</u></b></big></p>")

            writer.WriteLine("<table border='0' >")
            ' Each row pairs a label from loader with the current text of one core text box,
            ' placed into the page exactly as typed; an empty box gives an empty value cell. The
            ' order of these rows sets the print order, whatever the numbers of the boxes.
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


            ' This table receives the result rows. When spolecne is 1 it stays open until the
            ' shared close after both If blocks. When spolecne is 0 the seniors section closes it
            ' and opens three more tables, and the shared close ends the last of them.
            writer.WriteLine("<table border='1' >")
            writer.WriteLine("<tr>")
            writer.WriteLine("<br><br>Pořadí - senioři<br><br>")
            writer.WriteLine("<th valign='top' width='75 px'>Pozice</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Jméno</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Klub</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Licence</th>")
            ' Writes one heading per round, from 1 to core.pocetzaklkol; with pocetzaklkol = 3 the
            ' headings read Let 1, Let 2 and Let 3. At 0 the loop runs no times and only the fixed
            ' columns remain. The same count drives the round loops in every row, which keeps
            ' headings and cells in line.
            For sloupec As Object = 1 To core.pocetzaklkol
                writer.WriteLine("<th valign='top' width='200 px' >Let  " & sloupec & "</th>")
            Next

            ' These last two headings match grid columns pocetzaklkol + 2 (total) and pocetzaklkol
            ' + 3 (converted score) in the category grids, and finalovasectvys and
            ' finalovasectvys_prep in overall mode.
            writer.WriteLine("<th valign='top' width='75 px'>Celkové body</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Přepočteno <br>do žebříčku</th>")

            ' Declared with four slots, but each Split below replaces it with a new array, so the
            ' declared size plays no part.
            Dim text_array(3) As String

            ' The test compares text. Only exactly "0" selects the four category tables and only
            ' "1" the single overall table. Any other value writes no result rows, and the heading
            ' row above stays alone in its table.
            If spolecne.Text = "0" Then
                ' Row indexes run from 0 to pocetsenioru - 2, so pocetsenioru - 1 rows are
                ' written: with pocetsenioru = 5 rows 0 to 3 appear, and with 1 none do. The loop
                ' variable is an Object, so the comparisons and index arithmetic in this loop are
                ' late bound.
                For i As Object = 0 To core.pocetsenioru - 2  'realny pocet
                    writer.WriteLine("<tr>")

                    Dim color_R, color_G, color_B As String
                    Dim Hexa As String

                    ' Each jensenioriarr row is laid out by column: 0 is the position, 1 the name,
                    ' 2 up to pocetzaklkol + 1 one cell per round, pocetzaklkol + 2 the total and
                    ' pocetzaklkol + 3 the converted score. Every cell supplies both the Text that
                    ' is printed and the BackColor that is copied.
                    color_R = core.jensenioriarr(0, i).BackColor.R.ToString
                    color_G = core.jensenioriarr(0, i).BackColor.G.ToString
                    color_B = core.jensenioriarr(0, i).BackColor.B.ToString

                    ' Each byte of BackColor becomes decimal text, and Hex turns that text back
                    ' into a number and writes it in upper-case hex digits. PadLeft keeps two
                    ' digits per channel. Example: R 10, G 255, B 0 gives 0A, FF and 00, so the
                    ' attribute is #0AFF00. Alpha is dropped.
                    Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                    ' Both branches write the same cell, so core.pocetstartovistfinale does not
                    ' change the position column in the category tables. Only the overall table
                    ' marks the rows that fall below that count.
                    If i < core.pocetstartovistfinale Then 'oddelovac

                        ' Item 0 of CheckedListBox1 switches only the bgcolor attribute; the cell
                        ' text is the same either way. The check is repeated for every cell, so
                        ' the state at print time counts, not the state at load time.
                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jensenioriarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jensenioriarr(0, i).Text) & " </td>")
                        End If

                    Else 'prvni dva

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jensenioriarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jensenioriarr(0, i).Text) & " </td>")
                        End If

                    End If


                    ' The name cell prints the grid text unchanged. The same text is the key
                    ' passed to najdi_uzivatele_dle_listboxjmena, whose result indexes
                    ' core.uzivatel to fetch club and licence; the lookup runs twice per row, once
                    ' for each column.
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.jensenioriarr(1, i).Text & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.jensenioriarr(1, i).Text)).klub & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.jensenioriarr(1, i).Text)).licencenat & " </b></td>")

                    Dim napr As String
                    Dim Body As String

                    ' sloupec is a Single that counts from 1 to pocetzaklkol, and sloupec + 1 is
                    ' converted to an integer index, so round 1 reads grid column 2 and the last
                    ' round reads column pocetzaklkol + 1.
                    For sloupec As Single = 1 To core.pocetzaklkol
                        color_R = core.jensenioriarr(sloupec + 1, i).BackColor.R.ToString
                        color_G = core.jensenioriarr(sloupec + 1, i).BackColor.G.ToString
                        color_B = core.jensenioriarr(sloupec + 1, i).BackColor.B.ToString

                        ' Each round cell holds two lines separated by vbCrLf; a missing second line
                        ' is empty. The two lines are written one above the other with <br>.
                        text_array = Split(core.jensenioriarr(sloupec + 1, i).Text & vbCrLf, vbCrLf)

                        napr = text_array(0)
                        ' Example: a cell holding 12.5 on its first line and 3 on the second
                        ' prints 12.5<br>3. A cell holding only 12.5 prints 12.5<br>, so every
                        ' round cell keeps two lines of height.
                        Body = napr & "<br>" & text_array(1)

                        ' Hexa is computed again here from the round cell's own colour and
                        ' overwrites the position colour, which has already been written.
                        Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            ' Strike-through depends on the cell colour and not on the colour
                            ' option, so a struck result stays struck in a print without colours.
                            ' Color.ToString gives "Color [Name]" only for named colours. A colour
                            ' built from the same ARGB values prints as "Color [A=..., R=...,
                            ' G=..., B=...]" and does not match, so the grids must use these exact
                            ' named colours.
                            If core.jensenioriarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jensenioriarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        Else
                            If core.jensenioriarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jensenioriarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        End If
                    Next
                    ' The total column prints the grid text unchanged; unlike the converted column
                    ' it is neither parsed nor rounded, so any text passes.
                    Body = core.jensenioriarr(core.pocetzaklkol + 2, i).Text
                    napr = Body
                    Dim color_R2, color_G2, color_B2 As String
                    Dim Hexa2 As String
                    color_R2 = core.jensenioriarr(core.pocetzaklkol + 2, i).BackColor.R.ToString
                    color_G2 = core.jensenioriarr(core.pocetzaklkol + 2, i).BackColor.G.ToString
                    color_B2 = core.jensenioriarr(core.pocetzaklkol + 2, i).BackColor.B.ToString
                    Hexa2 = Hex(color_R2).PadLeft(2, "0"c) & Hex(color_G2).PadLeft(2, "0"c) & Hex(color_B2).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa2 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    ' The converted score comes in two forms. With a '+' the text must read like
                    ' 'base + bonus = sum': the part before ' = ' is split on ' + ', and CSng
                    ' reads both pieces using the current culture's decimal separator. A '+'
                    ' without the spaced separators leaves one piece, and reading mystr(1) then
                    ' throws.
                    If core.jensenioriarr(core.pocetzaklkol + 3, i).Text.Contains("+") Then
                        Dim napraa() As String
                        ' Anything after ' = ' is dropped; the printed sum is always recomputed
                        ' from the two parts.
                        napraa = Split(core.jensenioriarr(core.pocetzaklkol + 3, i).Text, " = ")

                        Dim celk As String
                        Dim sin, sin2 As Single
                        Dim mystr() As String
                        mystr = Split(napraa(0), " + ")  ' split the text
                        sin = CSng(mystr(0))
                        sin2 = CSng(mystr(1))
                        celk = CStr(sin)
                        ' The base is rounded by INIAccess.roundDown from its CStr text, and the
                        ' sum is rounded from the Single value. The bonus is printed through CStr
                        ' with no rounding.
                        celk = INIAccess.roundDown(celk)
                        ' A zero bonus reduces the cell to the rounded sum alone. Example: '40 + 0
                        ' = 40' prints only roundDown of 40. '40 + 2.5 = 42.5' prints the rounded
                        ' base, then ' + 2.5 = ', then the rounded 42.5.
                        If sin2 <> 0 Then
                            napr = celk & " + " & CStr(sin2) & " = " & INIAccess.roundDown(sin + sin2)
                        Else
                            napr = INIAccess.roundDown(sin + sin2)
                        End If
                    Else
                        ' Without a '+', the whole text goes to INIAccess.roundDown, so an empty
                        ' or non-numeric cell reaches it unchanged.
                        Body = core.jensenioriarr(core.pocetzaklkol + 3, i).Text
                        napr = INIAccess.roundDown(Body)
                    End If
                    Dim color_R3, color_G3, color_B3 As String
                    Dim Hexa3 As String
                    ' The converted cell is coloured from its own BackColor, separately from the
                    ' total column beside it.
                    color_R3 = core.jensenioriarr(core.pocetzaklkol + 3, i).BackColor.R.ToString
                    color_G3 = core.jensenioriarr(core.pocetzaklkol + 3, i).BackColor.G.ToString
                    color_B3 = core.jensenioriarr(core.pocetzaklkol + 3, i).BackColor.B.ToString
                    Hexa3 = Hex(color_R3).PadLeft(2, "0"c) & Hex(color_G3).PadLeft(2, "0"c) & Hex(color_B3).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa3 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If

                    writer.WriteLine("</tr>")
                Next
                ' Closes the seniors table; each following section opens a new table with its own
                ' heading row.
                writer.WriteLine("    </tr> </table>")


                ' Second table: juniors and pupils ranked together from jenjunioriazaciarr, with
                ' the same column layout and colour rules as the seniors table.
                writer.WriteLine("<table border='1' >")
                writer.WriteLine("<tr>")
                writer.WriteLine("<br><br>Pořadí - junioři a žáci<br><br>")
                writer.WriteLine("<th valign='top' width='75 px'>Pozice</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Jméno</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Klub</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Licence</th>")

                For sloupec As Object = 1 To core.pocetzaklkol
                    writer.WriteLine("<th valign='top' width='200 px' >Let  " & sloupec & "</th>")
                Next

                writer.WriteLine("<th valign='top' width='75 px'>Celkové body</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Přepočteno <br>do žebříčku</th>")

                ' Rows cover juniors and pupils together, pocetjunioru + pocetzaku of them,
                ' starting at index 0. With 4 juniors and 3 pupils, rows 0 to 6 are written.
                ' Unlike the seniors loop, this one uses the full count.
                For i As Object = 0 To core.pocetjunioru + core.pocetzaku - 1
                    writer.WriteLine("<tr>")

                    Dim color_R, color_G, color_B As String
                    Dim Hexa As String

                    color_R = core.jenjunioriazaciarr(0, i).BackColor.R.ToString
                    color_G = core.jenjunioriazaciarr(0, i).BackColor.G.ToString
                    color_B = core.jenjunioriazaciarr(0, i).BackColor.B.ToString

                    Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                    If i < core.pocetstartovistfinale Then 'oddelovac

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jenjunioriazaciarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jenjunioriazaciarr(0, i).Text) & " </td>")
                        End If

                    Else 'prvni dva

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jenjunioriazaciarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jenjunioriazaciarr(0, i).Text) & " </td>")
                        End If

                    End If

                    Dim jmeno As String
                    ' The code cuts as many characters from the end of every name in this grid as
                    ' loader.lng_junshrt has, whatever the name actually ends with. Example: a
                    ' 12-character name and a 4-character lng_junshrt leave the first 8
                    ' characters. A name shorter than lng_junshrt gives Mid a negative length,
                    ' which throws.
                    jmeno = Mid(core.jenjunioriazaciarr(1, i).Text, 1, Len(core.jenjunioriazaciarr(1, i).Text) - Len(loader.lng_junshrt))

                    ' The printed name keeps its ending; only the lookup key in the next two cells
                    ' uses the shortened jmeno.
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.jenjunioriazaciarr(1, i).Text & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(jmeno)).klub & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(jmeno)).licencenat & " </b></td>")

                    Dim napr As String
                    Dim Body As String

                    For sloupec As Single = 1 To core.pocetzaklkol
                        color_R = core.jenjunioriazaciarr(sloupec + 1, i).BackColor.R.ToString
                        color_G = core.jenjunioriazaciarr(sloupec + 1, i).BackColor.G.ToString
                        color_B = core.jenjunioriazaciarr(sloupec + 1, i).BackColor.B.ToString

                        text_array = Split(core.jenjunioriazaciarr(sloupec + 1, i).Text & vbCrLf, vbCrLf)

                        napr = text_array(0)
                        Body = napr & "<br>" & text_array(1)

                        Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            If core.jenjunioriazaciarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jenjunioriazaciarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        Else
                            If core.jenjunioriazaciarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jenjunioriazaciarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        End If
                    Next
                    ' The total and converted columns follow the seniors rules exactly, read from
                    ' jenjunioriazaciarr at the same column offsets.
                    Body = core.jenjunioriazaciarr(core.pocetzaklkol + 2, i).Text
                    napr = Body
                    Dim color_R2, color_G2, color_B2 As String
                    Dim Hexa2 As String
                    color_R2 = core.jenjunioriazaciarr(core.pocetzaklkol + 2, i).BackColor.R.ToString
                    color_G2 = core.jenjunioriazaciarr(core.pocetzaklkol + 2, i).BackColor.G.ToString
                    color_B2 = core.jenjunioriazaciarr(core.pocetzaklkol + 2, i).BackColor.B.ToString
                    Hexa2 = Hex(color_R2).PadLeft(2, "0"c) & Hex(color_G2).PadLeft(2, "0"c) & Hex(color_B2).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa2 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    If core.jenjunioriazaciarr(core.pocetzaklkol + 3, i).Text.Contains("+") Then
                        Dim napraa() As String
                        napraa = Split(core.jenjunioriazaciarr(core.pocetzaklkol + 3, i).Text, " = ")
                        Dim celk As String
                        Dim sin, sin2 As Single
                        Dim mystr() As String
                        mystr = Split(napraa(0), " + ")  ' split the text
                        sin = CSng(mystr(0))
                        sin2 = CSng(mystr(1))
                        celk = CStr(sin)
                        celk = INIAccess.roundDown(celk)
                        If sin2 <> 0 Then
                            napr = celk & " + " & CStr(sin2) & " = " & INIAccess.roundDown(sin + sin2)
                        Else
                            napr = INIAccess.roundDown(sin + sin2)
                        End If
                    Else
                        Body = core.jenjunioriazaciarr(core.pocetzaklkol + 3, i).Text
                        napr = INIAccess.roundDown(Body)
                    End If
                    Dim color_R3, color_G3, color_B3 As String
                    Dim Hexa3 As String
                    color_R3 = core.jenjunioriazaciarr(core.pocetzaklkol + 3, i).BackColor.R.ToString
                    color_G3 = core.jenjunioriazaciarr(core.pocetzaklkol + 3, i).BackColor.G.ToString
                    color_B3 = core.jenjunioriazaciarr(core.pocetzaklkol + 3, i).BackColor.B.ToString
                    Hexa3 = Hex(color_R3).PadLeft(2, "0"c) & Hex(color_G3).PadLeft(2, "0"c) & Hex(color_B3).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa3 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    writer.WriteLine("</tr>")
                Next
                ' Closes the combined table before the juniors-only table starts.
                writer.WriteLine("    </tr> </table>")

                ' Third table: juniors alone from jenjunioriarr, with the same columns as the
                ' tables before it.
                writer.WriteLine("<table border='1' >")
                writer.WriteLine("<tr>")
                writer.WriteLine("<br><br>Pořadí - junioři<br><br>")
                writer.WriteLine("<th valign='top' width='75 px'>Pozice</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Jméno</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Klub</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Licence</th>")
                For sloupec As Object = 1 To core.pocetzaklkol
                    writer.WriteLine("<th valign='top' width='200 px' >Let  " & sloupec & "</th>")
                Next
                writer.WriteLine("<th valign='top' width='75 px'>Celkové body</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Přepočteno <br>do žebříčku</th>")
                ' Rows 0 to pocetjunioru - 1. The names here go to the user lookup unchanged;
                ' nothing is cut from the end as in the combined table.
                For i As Object = 0 To core.pocetjunioru - 1
                    writer.WriteLine("<tr>")

                    Dim color_R, color_G, color_B As String
                    Dim Hexa As String

                    color_R = core.jenjunioriarr(0, i).BackColor.R.ToString
                    color_G = core.jenjunioriarr(0, i).BackColor.G.ToString
                    color_B = core.jenjunioriarr(0, i).BackColor.B.ToString

                    Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                    If i < core.pocetstartovistfinale Then 'oddelovac

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jenjunioriarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jenjunioriarr(0, i).Text) & " </td>")
                        End If

                    Else 'prvni dva

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jenjunioriarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jenjunioriarr(0, i).Text) & " </td>")
                        End If

                    End If

                    ' Club and licence come from the same core.uzivatel lookup keyed by the
                    ' printed name.
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.jenjunioriarr(1, i).Text & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.jenjunioriarr(1, i).Text)).klub & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.jenjunioriarr(1, i).Text)).licencenat & " </b></td>")

                    Dim napr As String
                    Dim Body As String

                    For sloupec As Single = 1 To core.pocetzaklkol
                        color_R = core.jenjunioriarr(sloupec + 1, i).BackColor.R.ToString
                        color_G = core.jenjunioriarr(sloupec + 1, i).BackColor.G.ToString
                        color_B = core.jenjunioriarr(sloupec + 1, i).BackColor.B.ToString

                        text_array = Split(core.jenjunioriarr(sloupec + 1, i).Text & vbCrLf, vbCrLf)

                        napr = text_array(0)
                        Body = napr & "<br>" & text_array(1)

                        Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            If core.jenjunioriarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jenjunioriarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        Else
                            If core.jenjunioriarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jenjunioriarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        End If
                    Next
                    Body = core.jenjunioriarr(core.pocetzaklkol + 2, i).Text

                    napr = Body
                    Dim color_R2, color_G2, color_B2 As String
                    Dim Hexa2 As String
                    color_R2 = core.jenjunioriarr(core.pocetzaklkol + 2, i).BackColor.R.ToString
                    color_G2 = core.jenjunioriarr(core.pocetzaklkol + 2, i).BackColor.G.ToString
                    color_B2 = core.jenjunioriarr(core.pocetzaklkol + 2, i).BackColor.B.ToString
                    Hexa2 = Hex(color_R2).PadLeft(2, "0"c) & Hex(color_G2).PadLeft(2, "0"c) & Hex(color_B2).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa2 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    ' Same base-plus-bonus parsing and rounding as in the seniors table; a bare
                    ' number goes through INIAccess.roundDown.
                    If core.jenjunioriarr(core.pocetzaklkol + 3, i).Text.Contains("+") Then
                        Dim napraa() As String
                        napraa = Split(core.jenjunioriarr(core.pocetzaklkol + 3, i).Text, " = ")

                        Dim celk As String
                        Dim sin, sin2 As Single
                        Dim mystr() As String
                        mystr = Split(napraa(0), " + ")  ' split the text
                        sin = CSng(mystr(0))
                        sin2 = CSng(mystr(1))
                        celk = CStr(sin)
                        celk = INIAccess.roundDown(celk)
                        If sin2 <> 0 Then
                            napr = celk & " + " & CStr(sin2) & " = " & INIAccess.roundDown(sin + sin2)
                        Else
                            napr = INIAccess.roundDown(sin + sin2)
                        End If
                    Else
                        Body = core.jenjunioriarr(core.pocetzaklkol + 3, i).Text
                        napr = INIAccess.roundDown(Body)
                    End If
                    Dim color_R3, color_G3, color_B3 As String
                    Dim Hexa3 As String
                    color_R3 = core.jenjunioriarr(core.pocetzaklkol + 3, i).BackColor.R.ToString
                    color_G3 = core.jenjunioriarr(core.pocetzaklkol + 3, i).BackColor.G.ToString
                    color_B3 = core.jenjunioriarr(core.pocetzaklkol + 3, i).BackColor.B.ToString
                    Hexa3 = Hex(color_R3).PadLeft(2, "0"c) & Hex(color_G3).PadLeft(2, "0"c) & Hex(color_B3).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa3 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    writer.WriteLine("</tr>")
                Next
                ' Closes the juniors table.
                writer.WriteLine("    </tr> </table>")

                ' Fourth table: pupils alone from jenzaciarr. The table is not closed inside this
                ' block; the shared close after both If blocks ends it.
                writer.WriteLine("<table border='1' >")
                writer.WriteLine("<tr>")
                writer.WriteLine("<br><br>Pořadí - žáci<br><br>")
                writer.WriteLine("<th valign='top' width='75 px'>Pozice</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Jméno</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Klub</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Licence</th>")
                For sloupec As Object = 1 To core.pocetzaklkol
                    writer.WriteLine("<th valign='top' width='200 px' >Let  " & sloupec & "</th>")
                Next
                writer.WriteLine("<th valign='top' width='75 px'>Celkové body</th>")
                writer.WriteLine("<th valign='top' width='75 px'>Přepočteno <br>do žebříčku</th>")
                ' Rows 0 to pocetzaku - 1. Names are used for the lookup unchanged, as in the
                ' juniors-only table.
                For i As Object = 0 To core.pocetzaku - 1
                    writer.WriteLine("<tr>")

                    Dim color_R, color_G, color_B As String
                    Dim Hexa As String

                    color_R = core.jenzaciarr(0, i).BackColor.R.ToString
                    color_G = core.jenzaciarr(0, i).BackColor.G.ToString
                    color_B = core.jenzaciarr(0, i).BackColor.B.ToString

                    Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                    If i < core.pocetstartovistfinale Then 'oddelovac

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jenzaciarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jenzaciarr(0, i).Text) & " </td>")
                        End If

                    Else 'prvni dva

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & (core.jenzaciarr(0, i).Text) & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & (core.jenzaciarr(0, i).Text) & " </td>")
                        End If

                    End If

                    writer.WriteLine("<td align='left' width='170px'><b>" & core.jenzaciarr(1, i).Text & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.jenzaciarr(1, i).Text)).klub & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.jenzaciarr(1, i).Text)).licencenat & " </b></td>")

                    Dim napr As String
                    Dim Body As String

                    For sloupec As Single = 1 To core.pocetzaklkol
                        color_R = core.jenzaciarr(sloupec + 1, i).BackColor.R.ToString
                        color_G = core.jenzaciarr(sloupec + 1, i).BackColor.G.ToString
                        color_B = core.jenzaciarr(sloupec + 1, i).BackColor.B.ToString

                        text_array = Split(core.jenzaciarr(sloupec + 1, i).Text & vbCrLf, vbCrLf)

                        napr = text_array(0)
                        Body = napr & "<br>" & text_array(1)

                        Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            If core.jenzaciarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jenzaciarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa & "'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        Else
                            If core.jenzaciarr(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.jenzaciarr(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & Body & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & Body & "</span></td>")
                            End If
                        End If
                    Next
                    Body = core.jenzaciarr(core.pocetzaklkol + 2, i).Text
                    napr = Body
                    Dim color_R2, color_G2, color_B2 As String
                    Dim Hexa2 As String
                    color_R2 = core.jenzaciarr(core.pocetzaklkol + 2, i).BackColor.R.ToString
                    color_G2 = core.jenzaciarr(core.pocetzaklkol + 2, i).BackColor.G.ToString
                    color_B2 = core.jenzaciarr(core.pocetzaklkol + 2, i).BackColor.B.ToString
                    Hexa2 = Hex(color_R2).PadLeft(2, "0"c) & Hex(color_G2).PadLeft(2, "0"c) & Hex(color_B2).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa2 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    ' Same base-plus-bonus handling as the other category tables, and a bare value
                    ' again goes through INIAccess.roundDown.
                    If core.jenzaciarr(core.pocetzaklkol + 3, i).Text.Contains("+") Then
                        Dim napraa() As String
                        napraa = Split(core.jenzaciarr(core.pocetzaklkol + 3, i).Text, " = ")

                        Dim celk As String
                        Dim sin, sin2 As Single
                        Dim mystr() As String
                        mystr = Split(napraa(0), " + ")  ' split the text
                        sin = CSng(mystr(0))
                        sin2 = CSng(mystr(1))
                        celk = CStr(sin)
                        celk = INIAccess.roundDown(celk)
                        If sin2 <> 0 Then
                            napr = celk & " + " & CStr(sin2) & " = " & INIAccess.roundDown(sin + sin2)
                        Else
                            napr = INIAccess.roundDown(sin + sin2)
                        End If
                    Else
                        Body = core.jenzaciarr(core.pocetzaklkol + 3, i).Text
                        napr = INIAccess.roundDown(Body)
                    End If
                    Dim color_R3, color_G3, color_B3 As String
                    Dim Hexa3 As String
                    color_R3 = core.jenzaciarr(core.pocetzaklkol + 3, i).BackColor.R.ToString
                    color_G3 = core.jenzaciarr(core.pocetzaklkol + 3, i).BackColor.G.ToString
                    color_B3 = core.jenzaciarr(core.pocetzaklkol + 3, i).BackColor.B.ToString
                    Hexa3 = Hex(color_R3).PadLeft(2, "0"c) & Hex(color_G3).PadLeft(2, "0"c) & Hex(color_B3).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa3 & "'>" & napr & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr & " </td>")
                    End If
                    writer.WriteLine("</tr>")
                Next


            End If

            'CELKOVA
            If spolecne.Text = "1" Then
                ' Overall mode writes every competitor, rows 0 to pocetsoutezicich - 1, into the
                ' table opened before the If blocks. The position is computed as i + 1 and not
                ' read from a grid. The other cells come from core.pozice, core.finalovaarruz,
                ' core.finalovasectvys and core.finalovasectvys_prep, all indexed by the same row
                ' i.
                For i As Object = 0 To core.pocetsoutezicich - 1
                    writer.WriteLine("<tr>")
                    'miesto

                    Dim color_R, color_G, color_B As String
                    Dim Hexa As String

                    ' Only the colour of core.pozice(i) is used; its text is not printed.
                    color_R = core.pozice(i).BackColor.R.ToString
                    color_G = core.pozice(i).BackColor.G.ToString
                    color_B = core.pozice(i).BackColor.B.ToString

                    Hexa = Hex(color_R).PadLeft(2, "0"c) & Hex(color_G).PadLeft(2, "0"c) & Hex(color_B).PadLeft(2, "0"c)

                    ' Rows with i below pocetstartovistfinale get an asterisk after their number.
                    ' Example: with pocetstartovistfinale = 3 the first column reads 1*, 2*, 3*,
                    ' 4, 5. The coloured form puts the asterisk right after the number and the
                    ' plain form puts a space first.
                    If i < core.pocetstartovistfinale Then 'oddelovac
                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & i + 1 & "* </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & i + 1 & " *</td>")
                        End If
                    Else 'prvni dva
                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & Hexa & "'>" & i + 1 & " </td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'>" & i + 1 & " </td>")
                        End If
                    End If

                    ' Column 1 of finalovaarruz holds the name, which is both printed and used
                    ' unchanged as the key for the club and licence lookup.
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.finalovaarruz(1, i).Text & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.finalovaarruz(1, i).Text)).klub & " </b></td>")
                    writer.WriteLine("<td align='left' width='170px'><b>" & core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.finalovaarruz(1, i).Text)).licencenat & " </b></td>")

                    ' Round cells are read from finalovaarruz columns 2 up to pocetzaklkol + 1,
                    ' one for each heading written earlier.
                    For sloupec As Single = 1 To core.pocetzaklkol
                        Dim color_R3, color_G3, color_B3 As String
                        Dim Hexa3 As String

                        color_R3 = core.finalovaarruz(sloupec + 1, i).BackColor.R.ToString
                        color_G3 = core.finalovaarruz(sloupec + 1, i).BackColor.G.ToString
                        color_B3 = core.finalovaarruz(sloupec + 1, i).BackColor.B.ToString

                        Hexa3 = Hex(color_R3).PadLeft(2, "0"c) & Hex(color_G3).PadLeft(2, "0"c) & Hex(color_B3).PadLeft(2, "0"c)

                        Dim napr3 As String
                        ' The declared size is discarded, because Split below returns a new array.
                        Dim mystr3(2) As String

                        'Prvni rozdeleni mista a casu

                        mystr3 = Split(core.finalovaarruz(sloupec + 1, i).Text & vbCrLf, vbCrLf)  ' split the text

                        Dim celk3 As Single
                        ' CSng reformats the first line as a number, so "07" becomes "7".
                        ' Non-numeric text throws. mystr3(1) is empty in a one-line cell.
                        celk3 = CSng(mystr3(0))
                        ' Example: a first line of 07 and a second line of 2 print 7<br>2. Only
                        ' overall mode reformats the first line; the category tables print it
                        ' exactly as stored.
                        napr3 = celk3 & "<br>" & mystr3(1)

                        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                            ' The same strike-through rule on the two named colours as in the
                            ' category tables, applied whether or not colours are printed.
                            If core.finalovaarruz(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.finalovaarruz(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa3 & "'><span style='text-decoration: line-through'>" & napr3 & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa3 & "'><span style='text-decoration: none'>" & napr3 & "</span></td>")
                            End If
                        Else
                            If core.finalovaarruz(sloupec + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.finalovaarruz(sloupec + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & napr3 & "</span></td>")
                            Else
                                writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & napr3 & "</span></td>")
                            End If
                        End If

                    Next
                    Dim color_R4, color_G4, color_B4 As String
                    Dim Hexa4 As String

                    ' The total comes from finalovasectvys(i), printed unchanged and coloured from
                    ' that cell.
                    color_R4 = core.finalovasectvys(i).BackColor.R.ToString
                    color_G4 = core.finalovasectvys(i).BackColor.G.ToString
                    color_B4 = core.finalovasectvys(i).BackColor.B.ToString

                    Hexa4 = Hex(color_R4).PadLeft(2, "0"c) & Hex(color_G4).PadLeft(2, "0"c) & Hex(color_B4).PadLeft(2, "0"c)
                    Dim napr4 As String
                    napr4 = core.finalovasectvys(i).Text
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa4 & "'>" & napr4 & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr4 & " </td>")
                    End If

                    Dim color_R5, color_G5, color_B5 As String
                    Dim Hexa5 As String
                    ' The converted score and its colour come from finalovasectvys_prep(i).
                    color_R5 = core.finalovasectvys_prep(i).BackColor.R.ToString
                    color_G5 = core.finalovasectvys_prep(i).BackColor.G.ToString
                    color_B5 = core.finalovasectvys_prep(i).BackColor.B.ToString
                    Hexa5 = Hex(color_R5).PadLeft(2, "0"c) & Hex(color_G5).PadLeft(2, "0"c) & Hex(color_B5).PadLeft(2, "0"c)
                    Dim napr5 As String
                    ' The same 'base + bonus = sum' parsing as in the category tables: the base
                    ' and the sum are rounded by INIAccess.roundDown, the bonus is printed as CStr
                    ' gives it, and a zero bonus leaves only the rounded sum.
                    If core.finalovasectvys_prep(i).Text.Contains("+") Then
                        Dim napraa5() As String
                        napraa5 = Split(core.finalovasectvys_prep(i).Text, " = ")
                        Dim sin, sin2 As Single
                        Dim mystr5() As String
                        mystr5 = Split(napraa5(0), " + ")  ' split the text
                        sin = CSng(mystr5(0))
                        sin2 = CSng(mystr5(1))
                        napr5 = CStr(sin)
                        napr5 = INIAccess.roundDown(napr5)
                        If sin2 <> 0 Then
                            napr5 = napr5 & " + " & CStr(sin2) & " = " & INIAccess.roundDown(sin + sin2)
                        Else
                            napr5 = INIAccess.roundDown(sin + sin2)
                        End If
                    Else
                        ' Without a '+', the text is printed as-is. The category tables pass it
                        ' through INIAccess.roundDown instead, so the same score can look
                        ' different in the two modes.
                        napr5 = core.finalovasectvys_prep(i).Text
                    End If

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px' bgcolor='#" & Hexa5 & "'>" & napr5 & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px' >" & napr5 & " </td>")
                    End If
                    writer.WriteLine("</tr>")
                Next
            End If

            ' The shared close. In overall mode it ends the table opened before the If blocks; in
            ' category mode it ends the pupils table.
            writer.WriteLine("    </tr> </table>")

            ' The footer is a borderless full-width table, written in both modes, with
            ' loader.footer1 on the left half and loader.footer2 aligned right.
            writer.WriteLine("<br><table width='100%' border='0px'>")
            writer.WriteLine("<tr>")
            writer.WriteLine("<td width='50%'><p><strong>" & loader.footer1 & "</strong></p></td>")
            writer.WriteLine("<td width='50%'><p align='right'><strong>" & loader.footer2 & "</strong></p></td>")
            writer.WriteLine("</tr>")
            writer.WriteLine("</table>")

            writer.WriteLine(" </body>")
            writer.WriteLine(" </html>")

            ' End Using closes the writer and flushes the buffered text, also when a line above
            ' throws. Both button handlers read the file only after printhtml returns.
            End Using

        Else
            ' Reached only when core.kontrola2 is False. No file is opened, so a report written
            ' earlier at the same path is left as it was.
            MsgBox(" nejsou posčítané výsledky, nelze tisknout", MsgBoxStyle.Information)
        End If


    End Sub
    ''' <summary>
    ''' Print route: writes the report, then passes the same path to core.prepareprint and closes
    ''' the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click   'html ulozeni a printing
        printhtml()
        ' Both statements after Then belong to the single-line If, so the form closes and the
        ' handler exits only when the flag is False. prepareprint is never given a file that this
        ' call did not write.
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        ' The path is built exactly as in printhtml. The expression appears in three places, and a
        ' change to one must be made to all three, or the handlers will pass a different file than
        ' the one written.
        core.prepareprint(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html3 & ".html")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Save route: writes the report, passes the path to core.preparesave, closes the form, and
    ''' then offers to open the file.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click 'html ulozeni
        printhtml()
        ' Same guard as in Button1_Click: when no results are ready, the form closes without
        ' calling preparesave.
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        ' Receives the same path that printhtml wrote, built from the same expression.
        core.preparesave(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html3 & ".html")
        ' Close does not end the handler. The question below still appears after the form is gone,
        ' and its answer decides whether the file is opened.
        Me.Close()
        ' The question text comes from loader.lng_openfile. Only a Yes answer leads to the next
        ' line.
        Dim k As MsgBoxResult = MsgBox(loader.lng_openfile, MsgBoxStyle.YesNo)

        ' On Yes, the report path itself is passed to Process.Start; on No, the file stays closed.
        If k = MsgBoxResult.Yes Then Process.Start(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html3 & ".html")
    End Sub

End Class
