''' <summary>
''' Builds an HTML results sheet from the totalled competition results shown on the core form, then
''' passes the file on to be printed or saved. On load the form offers a single colour option,
''' checked by default. printhtml reads that option for every cell to decide whether the cell copies
''' the background colour of the matching control on the core form. printhtml writes the competition
''' details, a results table with one row per competitor and a footer. Both buttons call printhtml
''' first and then give core.prepareprint or core.preparesave the same path, so the path must be
''' built the same way in all four places it appears. When core.kontrola2 is False, no file is
''' written and the buttons just close the form.
''' </summary>
Public Class tiskovy_formular_8
    ''' <summary>
    ''' Checks every item in the list, so colour output starts switched on; printhtml reads item 0
    ''' as the colour switch.
    ''' </summary>
    Private Sub tiskovy_formular_8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckedListBox1.Items.Add("Barevně")
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub


    ''' <summary>
    ''' Writes the whole sheet in one pass. Each body row must emit exactly as many cells as the
    ''' header row declares, so the header conditions and the row conditions change together.
    ''' </summary>
    Private Sub printhtml()

        ' Counts the final summary columns that come before the final flight columns, so that a
        ' non-finalist's blank cell can span them together with the flights.
        Dim delkacasovky2 As Integer

        ' Without totalled results nothing is written, and the callers close the form without
        ' printing or saving.
        If core.kontrola2 = True Then
            delkacasovky2 = 1
            core.Button51.Enabled = True

            ' Builds the path from core.path_save, the tisk folder, the competition name and a
            ' language string. The Using block closes the file before the callers hand the path
            ' on, and an existing file of that name is overwritten.
            Using writer As New System.IO.StreamWriter(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html1 & ".html")
            writer.WriteLine("<html>")
            writer.WriteLine("<head>")
            ' The declared utf-8 matches the StreamWriter's default encoding, which keeps the
            ' Czech headings readable.
            writer.WriteLine("<META http-equiv='Content-Type' content='text/html; charset=utf-8'>")
            writer.WriteLine("<meta http-equiv='Content-Style-Type' content='text/css'>")
            writer.WriteLine("<META http-equiv='CONTENT-LANGUAGE' content='CS'>")
            writer.WriteLine("<META name='keywords' content='" & loader.loader_soutezname & "_" & loader.lng_html1 & "'>")
            writer.WriteLine("<META name='description' content='" & loader.loader_soutezname & "_" & loader.lng_html1 & "'>")
            writer.WriteLine("<META name='robots' content='ALL, FOLLOW'>")
            writer.WriteLine("<META http-equiv='Cache-Control' content='no-cache'>")
            writer.WriteLine("<META http-equiv='pragma' content='no-cache'>")
            writer.WriteLine("<META http-equiv='Expires' content='-1'>")
            writer.WriteLine("<title>" & loader.loader_soutezname & "_" & loader.lng_html1 & "</title>")

            writer.WriteLine("<style>")
            writer.WriteLine("table,tr,td,th {border: 1px solid black;font-family:arial; font-size:12px}")

            writer.WriteLine("body, p {font-family:arial; font-size:12px}")
            writer.WriteLine("</style>")
            writer.WriteLine("</head>")
            writer.WriteLine("<body>")
            writer.WriteLine("<br><br><p align='center'><big><b><u>Výsledková listina</u></b></big></p>")
            writer.WriteLine("<table border='0' >")
            ' The detail rows take their values straight from the core form's text boxes. The box
            ' numbers do not follow the row order, so match each label to its box when editing.
            writer.WriteLine("<tr><td width='200px' align='right'>Číslo soutěže :</td><td width='500px'>" & core.TextBox28.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Datum konání :</td><td width='500px'>" & core.TextBox27.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Kategorie :</td><td width='500px'>" & core.TextBox26.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Místo konání :</td><td width='500px'>" & core.TextBox25.Text & "</td></tr>")

            writer.WriteLine("<tr><td width='200px' align='right'>'C. pořádajícího klubu :</td><td width='500px'>" & core.TextBox32.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Kontakt - Jméno :</td><td width='500px'>" & core.TextBox31.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Kontakt - Adresa :</td><td width='500px'>" & core.TextBox30.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Kontakt - Email :</td><td width='500px'>" & core.TextBox33.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Kontakt - Telefon :</td><td width='500px'>" & core.TextBox29.Text & "</td></tr>")

            writer.WriteLine("<tr><td width='200px' align='right'>Pořadatel :</td><td width='500px'>" & core.TextBox24.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Ředitel soutěže :</td><td width='500px'>" & core.TextBox23.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Hlavní rozhodčí :</td><td width='500px'>" & core.TextBox22.Text & "</td></tr>")
            writer.WriteLine("<tr><td width='200px' align='right'>Počasí :</td><td width='500px'>" & core.TextBox21.Text & "</td></tr>")

            writer.WriteLine("</table><br><br>")


            ' Results table: a fixed set of six identity columns, then one column per basic round,
            ' the totals, and the final columns only when there are final rounds.
            writer.WriteLine("<table border='1' >")

            writer.WriteLine("<tr>")
            writer.WriteLine("<th valign='top' width='75 px'>Pořadí</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Jméno</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Klub</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Licence</th>")
            writer.WriteLine("<th valign='top' width='75 px'>FAI LIC</th>")
            writer.WriteLine("<th valign='top' width='75 px'>FAI ID</th>")

            ' One flight column per basic round, so core.pocetzaklkol must match the round columns
            ' in finalovaarruz.
            For i = 1 To core.pocetzaklkol
                writer.WriteLine("<th valign='top' width='200 px' >Let  " & i & "</th>")
            Next
            writer.WriteLine("<th valign='top' width='75 px'>Body celkem</th>")
            writer.WriteLine("<th valign='top' width='75 px'>Přepočteno<br>do žebříčku</th>")
            ' pocetfinkol counts the final result column plus the flights; for example, 3 gives
            ' F.přep, F.celk., F.let 1 and F.let 2.
            If core.pocetfinkol > 1 Then
                writer.WriteLine("<th align='center' valign='top' width='75 px'>F.přep</th>")
                delkacasovky2 = 1
            End If

            If core.pocetfinkol > 2 Then
                writer.WriteLine("<th align='center'  valign='top' width='75 px'>F.celk.</th>")
                delkacasovky2 = 2
            End If

            For i = 1 To core.pocetfinkol - 1
                writer.WriteLine("<th align='center'  valign='top' width='100 px'>F.let " & i & " </th>")
            Next
            writer.WriteLine("</tr>")

            ' One row per competitor in the order held on the core form, so row i is printed as
            ' position i + 1.
            For i = 0 To core.pocetsoutezicich - 1
                writer.WriteLine("<tr>")
                ' The position cell takes its colour from the core.pozice control at the same
                ' index.
                Dim hodnotaR As String = core.pozice(i).BackColor.R.ToString()
                Dim hodnotaG As String = core.pozice(i).BackColor.G.ToString()
                Dim hodnotaB As String = core.pozice(i).BackColor.B.ToString()


                Dim hodnota_hex As String
                ' Hex turns each decimal component string into hex text, padded to two digits, for
                ' example 255, 128, 0 gives FF8000.
                hodnota_hex = Hex(hodnotaR).PadLeft(2, "0"c) & Hex(hodnotaG).PadLeft(2, "0"c) & Hex(hodnotaB).PadLeft(2, "0"c)


                ' The first pocetstartovistfinale rows are the finalists and get an asterisk next
                ' to their position.
                If i < core.pocetstartovistfinale Then
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & hodnota_hex & "'>" & i + 1 & "* </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px'>" & i + 1 & " *</td>")
                    End If
                Else
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        writer.WriteLine("<td align='center' width='20px'  bgcolor='#" & hodnota_hex & "'>" & i + 1 & " </td>")
                    Else
                        writer.WriteLine("<td align='center' width='20px'>" & i + 1 & " </td>")
                    End If
                End If

                ' Column 1 of finalovaarruz holds the name. Club, national licence, FAI licence
                ' and FAI ID are each found by looking up the user by that name text.
                writer.WriteLine("<td align='left' width='170px'><b>" & core.finalovaarruz(1, i).Text & " </b></td>")
                writer.WriteLine("<td align='left' width='170px'><b>" & (core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.finalovaarruz(1, i).Text)).klub) & " </b></td>")
                writer.WriteLine("<td align='left' width='170px'><b>" & (core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.finalovaarruz(1, i).Text)).licencenat) & " </b></td>")
                writer.WriteLine("<td align='left' width='170px'><b>" & (core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.finalovaarruz(1, i).Text)).licencefai) & " </b></td>")
                writer.WriteLine("<td align='left' width='170px'><b>" & (core.uzivatel(core.najdi_uzivatele_dle_listboxjmena(core.finalovaarruz(1, i).Text)).faiid) & " </b></td>")


                ' Round a is read from column a + 1, because column 1 holds the name.
                For a As Single = 1 To core.pocetzaklkol
                    hodnotaR = core.finalovaarruz(a + 1, i).BackColor.R.ToString()
                    hodnotaG = core.finalovaarruz(a + 1, i).BackColor.G.ToString()
                    hodnotaB = core.finalovaarruz(a + 1, i).BackColor.B.ToString()
                    hodnota_hex = Hex(hodnotaR).PadLeft(2, "0"c) & Hex(hodnotaG).PadLeft(2, "0"c) & Hex(hodnotaB).PadLeft(2, "0"c)

                    Dim radkykola() As String = New String(2) {}
                    ' A round cell holds two lines separated by CR LF; a missing second line is
                    ' empty. A first line that is not numeric fails the Single conversion.
                    radkykola = Split(core.finalovaarruz(a + 1, i).Text & vbCrLf, vbCrLf)
                    ' Converting to Single and writing the value back out normalises how the
                    ' number looks, so a first line of 012 prints as 12.
                    Dim input As Single = CType(radkykola(0), Single)

                    Dim cas1 As String
                    cas1 = input & "<br>" & radkykola(1)



                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        ' Cells coloured PaleVioletRed or GreenYellow print with the time struck
                        ' through. The test compares the colour's text, so it matches only those
                        ' named colours, not equal ARGB values built another way.
                        If core.finalovaarruz(a + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.finalovaarruz(a + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                            writer.WriteLine("<td align='center' width='20px' bgcolor='#" & hodnota_hex & "'><span style='text-decoration: line-through'>" & cas1 & "</span></td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px' bgcolor='#" & hodnota_hex & "'><span style='text-decoration: none'>" & cas1 & "</span></td>")
                        End If
                    Else
                        If core.finalovaarruz(a + 1, i).BackColor.ToString = "Color [PaleVioletRed]" Or core.finalovaarruz(a + 1, i).BackColor.ToString = "Color [GreenYellow]" Then
                            writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & cas1 & "</span></td>")
                        Else
                            writer.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & cas1 & "</span></td>")
                        End If
                    End If
                Next

                ' The total column copies the finalovasectvys text and colour unchanged.
                hodnotaR = core.finalovasectvys(i).BackColor.R.ToString()
                hodnotaG = core.finalovasectvys(i).BackColor.G.ToString()
                hodnotaB = core.finalovasectvys(i).BackColor.B.ToString()
                hodnota_hex = Hex(hodnotaR).PadLeft(2, "0"c) & Hex(hodnotaG).PadLeft(2, "0"c) & Hex(hodnotaB).PadLeft(2, "0"c)

                Dim vysledek As String = core.finalovasectvys(i).Text
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    writer.WriteLine("<td align='center' width='20px' bgcolor='#" & hodnota_hex & "'>" & vysledek & " </td>")
                Else
                    writer.WriteLine("<td align='center' width='20px' >" & vysledek & " </td>")
                End If


                hodnotaR = core.finalovasectvys_prep(i).BackColor.R.ToString()
                hodnotaG = core.finalovasectvys_prep(i).BackColor.G.ToString()
                hodnotaB = core.finalovasectvys_prep(i).BackColor.B.ToString()
                hodnota_hex = Hex(hodnotaR).PadLeft(2, "0"c) & Hex(hodnotaG).PadLeft(2, "0"c) & Hex(hodnotaB).PadLeft(2, "0"c)
                ' A converted score can read "base + bonus = sum". The base is rounded down, the
                ' bonus is kept, and the printed sum is worked out again from both parts instead
                ' of being copied from the text after " = ". Both parts must be numeric.
                If core.finalovasectvys_prep(i).Text.Contains("+") = True Then

                    Dim castka_prredpoc() As String
                    Dim casti_castky() As String
                    castka_prredpoc = Split(core.finalovasectvys_prep(i).Text, " = ")
                    casti_castky = Split(castka_prredpoc(0), " + ")

                    Dim vstup1 As Single = CType(casti_castky(0), Single)
                    Dim vstup2 As Single = CType(casti_castky(1), Single)

                    vysledek = vstup1
                    vysledek = INIAccess.roundDown(vysledek)


                    vysledek = vysledek & " + " & vstup2 & " = " & INIAccess.roundDown(vstup1 + vstup2)

                Else
                    ' Without a "+", the whole text is taken as one number and rounded down.
                    vysledek = core.finalovasectvys_prep(i).Text
                    vysledek = INIAccess.roundDown(vysledek)


                End If
                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    writer.WriteLine("<td align='center' width='20px' bgcolor='#" & hodnota_hex & "'>" & vysledek & " </td>")
                Else
                    writer.WriteLine("<td align='center' width='20px' >" & vysledek & " </td>")
                End If

                Dim radkyletu() As String = New String(2) {}
                If core.pocetfinkol > 1 Then

                    ' Finalists get their final values, and every other row gets one empty cell
                    ' that spans all the final columns.
                    If i < core.pocetstartovistfinale Then

                        ' The F.celk. and F.přep cells both take their colour from the final
                        ' result box at index 0.
                        hodnotaR = core.finalova_vysledektextbox(0, i).BackColor.R.ToString
                        hodnotaG = core.finalova_vysledektextbox(0, i).BackColor.G.ToString
                        hodnotaB = core.finalova_vysledektextbox(0, i).BackColor.B.ToString

                        hodnota_hex = Hex(hodnotaR).PadLeft(2, "0"c) & Hex(hodnotaG).PadLeft(2, "0"c) & Hex(hodnotaB).PadLeft(2, "0"c)

                        If core.pocetfinkol > 2 Then
                            ' prep_superfinale is read only with more than two final rounds, which
                            ' is when the header has the extra F.celk. column.
                            vysledek = core.prep_superfinale(i).Text
                            If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                                writer.WriteLine("<td   align='center' bgcolor='#" & hodnota_hex & "'>" & vysledek & "</td>")
                            Else
                                writer.WriteLine("<td  align='center' >" & vysledek & "</td>")
                            End If


                        Else

                        End If

                        If core.pocetfinkol > 1 Then
                            ' Index 0 of finalova_vysledektextbox holds the final result for this
                            ' competitor.
                            vysledek = core.finalova_vysledektextbox(0, i).Text
                            If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                                writer.WriteLine("<td   align='center'  bgcolor='#" & hodnota_hex & "'>" & vysledek & "</td>")
                            Else
                                writer.WriteLine("<td  align='center'  >" & vysledek & "</td>")
                            End If

                        End If
                        ' Flights 1 to pocetfinkol - 1 match the F.let headers one for one.
                        For a = 1 To core.pocetfinkol - 1

                            ' Each final flight cell also holds two lines separated by CR LF.
                            ' Index 0 of finalova_vysledektextbox holds the final result, so
                            ' flights start at 1.
                            radkyletu = Split(core.finalova_vysledektextbox(a, i).Text & vbCrLf, vbCrLf)

                            vysledek = radkyletu(0)
                            Dim cas1 As String
                            cas1 = vysledek & "<br>" & radkyletu(1)


                            hodnotaR = core.finalova_vysledektextbox(a, i).BackColor.R.ToString()
                            hodnotaG = core.finalova_vysledektextbox(a, i).BackColor.G.ToString()
                            hodnotaB = core.finalova_vysledektextbox(a, i).BackColor.B.ToString()
                            hodnota_hex = Hex(hodnotaR).PadLeft(2, "0"c) & Hex(hodnotaG).PadLeft(2, "0"c) & Hex(hodnotaB).PadLeft(2, "0"c)
                            If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then

                                writer.WriteLine("<td  align='center'  bgcolor='#" & hodnota_hex & "'>" & cas1 & "</td>")
                            Else
                                writer.WriteLine("<td  align='center' >" & cas1 & "</td>")
                            End If
                        Next
                    Else

                        ' Spans every final column: with pocetfinkol 2 it spans 1 + 2 - 1 = 2
                        ' columns (F.přep and F.let 1), and with 3 it spans 2 + 3 - 1 = 4.
                        writer.WriteLine("<td colspan=" & delkacasovky2 + core.pocetfinkol - 1 & "></td>")

                    End If

                End If

                writer.WriteLine("</tr>")

            Next
            ' Closes the results table; each row has already closed its own tr.
            writer.WriteLine("    </tr> </table>")


            writer.WriteLine("<br><table width='100%' border='0px'>")
            writer.WriteLine("<tr>")
            ' The footer holds two texts from loader, one aligned left and one aligned right.
            writer.WriteLine("<td width='50%'><p><strong>" & loader.footer1 & "</strong></p></td>")
            writer.WriteLine("<td width='50%'><p align='right'><strong>" & loader.footer2 & "</strong></p></td>")
            writer.WriteLine("</tr>")
            writer.WriteLine("</table>")




            writer.WriteLine(" </body>")
            writer.WriteLine(" </html>")
            End Using
        Else
            ' Tells the user the results are not totalled and the sheet cannot be printed, and no
            ' file is created.
            MsgBox(" nejsou posčítané výsledky, nelze tisknout", MsgBoxStyle.Information)
            Exit Sub
        End If



    End Sub

    ''' <summary>
    ''' Print: writes the sheet, then hands the same path to the core form's print routine.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        printhtml()
        ' kontrola2 is checked again because printhtml returns without a file when it is False.
        ' Calling prepareprint would then point at a missing or out-of-date file.
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        ' The path must match the one built in printhtml exactly.
        core.prepareprint(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html1 & ".html")
        Me.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Save: writes the sheet, passes it to the core form's save routine, and then offers to open
    ''' it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        printhtml()
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        core.preparesave(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html1 & ".html")
        ' The form closes before the question appears; the message box still shows because it does
        ' not depend on this form.
        Me.Close()

        Dim message As String
        Dim myValue As MsgBoxResult
        ' Set prompt.
        message = "Otevřít soubor?"
        ' Display message.
        myValue = MsgBox(message, MsgBoxStyle.YesNo)


        If myValue = MsgBoxResult.Yes Then
            ' Opens the file at the original path with whatever program the system links to .html
            ' files.
            Process.Start(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html1 & ".html")
        End If

    End Sub

End Class
