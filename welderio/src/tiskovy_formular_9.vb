''' <summary>
''' Writes the results table for the selected age category as an HTML file, then hands that file to
''' core.prepareprint or core.preparesave. printhtml reads each table cell from controls on
''' core.Panel13, found by a name prefix plus the row index (and the round number for round cells),
''' and copies their text and background colours. The four checked options decide the colouring,
''' line breaks, first-line-only output and formatted results. Both button handlers call printhtml
''' first and check core.kontrola2 before they use the path, which each handler rebuilds from
''' core.path_save, loader.loader_soutezname and loader.lng_html12.
''' </summary>
Public Class tiskovy_formular_9
    Private Sub tiskovy_formular_9_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Button1.Text = loader.lng_printonprinters
        Button2.Text = loader.lng_saveintopc
        Me.Text = loader.lng_resbyage

        ' printhtml reads these items by index, so their order matters: 0 adds bgcolor attributes,
        ' 1 turns newlines into <br>, 2 keeps only the first line of a round cell, and 3 passes
        ' the second line through core.niceresults.
        CheckedListBox1.Items.Add(loader.lng_color)
        CheckedListBox1.Items.Add(loader.lng_breakresults)
        CheckedListBox1.Items.Add(loader.lng_printonlypoints)
        CheckedListBox1.Items.Add(loader.lng_niceresults)

        ' Every item starts checked and then items 1 and 2 are unchecked, so by default the output
        ' is coloured and formatted, and round cells show their first line followed by the
        ' formatted second line.
        For cyklus = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(cyklus, True)
        Next
        CheckedListBox1.SetItemChecked(1, False)
        CheckedListBox1.SetItemChecked(2, False)

    End Sub
    ''' <summary>
    ''' The whole page is written inside one Using block, so the writer is disposed and the file
    ''' closed even if a control lookup throws partway through a row.
    ''' </summary>
    Private Sub printhtml()
        ' When kontrola2 is False no file is written, and both button handlers close the form
        ' without using the path.
        If core.kontrola2 = True Then
            ' The row index is concatenated straight into control names, e.g. row 3 looks up
            ' "age_finalovapozice_3".
            Dim cyklus As Object
            ' "..\tisk\" points to a tisk folder next to the save folder. StreamWriter overwrites
            ' an existing file of the same name. The handlers rebuild this exact path, so any
            ' change here must be repeated in both of them.
            Using sw As New System.IO.StreamWriter(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html12 & ".html")

            sw.WriteLine("<html>")
            sw.WriteLine("<head>")
            sw.WriteLine("<META http-equiv='Content-Type' content='text/html; charset=utf-8'>")
            sw.WriteLine("<meta http-equiv='Content-Style-Type' content='text/css'>")
            sw.WriteLine("<META http-equiv='CONTENT-LANGUAGE' content='CS'>")
            sw.WriteLine("<META name='keywords' content='" & loader.loader_soutezname & "_" & loader.lng_html12 & "'>")
            sw.WriteLine("<META name='description' content='" & loader.loader_soutezname & "_" & loader.lng_html12 & "'>")
            sw.WriteLine("<META name='robots' content='ALL, FOLLOW'>")
            sw.WriteLine("<META http-equiv='Cache-Control' content='no-cache'>")
            sw.WriteLine("<META http-equiv='pragma' content='no-cache'>")
            sw.WriteLine("<META http-equiv='Expires' content='-1'>")
            sw.WriteLine("<title>" & loader.lng_resbyage & "</title>")
            sw.WriteLine("<style>")
            sw.WriteLine("table,tr,td,th {border: 1px solid black;font-family:arial; font-size:12px}")
            sw.WriteLine("body, p {font-family:arial; font-size:12px}")
            sw.WriteLine("table.empty,tr.empty,td.empty,th.empty {border: 0px solid black;font-family:arial; font-size:14px; font-weight: bold;}")
            sw.WriteLine("</style>")
            sw.WriteLine("</head>")
            sw.WriteLine("<body>")
            sw.WriteLine("<br><table class='empty' width='100%' >")
            ' Now is turned into text with the current culture's date and time format.
            sw.WriteLine("<tr class='empty'><td class='empty' align='left' width='50%'>" & core.desc & " - " & Now & "</td>")
            sw.WriteLine("<td class='empty' align='right' width='50%'>" & loader.header1 & "</td>")
            sw.WriteLine("</tr>")
            sw.WriteLine("</table><br><br>")
            sw.WriteLine("<table border='1' >")
            sw.WriteLine("<tr>")
            sw.WriteLine("<br><br>" & core.lbl_selectedagecat.Text & "<br><br>")
            sw.WriteLine("<th valign='top' width='75 px'>" & loader.lng_poss & "</th>")
            sw.WriteLine("<th valign='top' width='200 px'>" & loader.lng_compname & "</th>")
            ' The extra column appears only when index 0 is selected. The row loop checks the same
            ' condition, so the header and the cells stay the same width.
            If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then
                sw.WriteLine("<th valign='top' width='75 px'>" & loader.lng_recoun & "</th>")
            End If
            sw.WriteLine("<th valign='top' width='75 px'>" & loader.lng_complete & "</th>")

            ' One header per basic round, numbered from 1, with its name taken from
            ' core.nazvyletovychuloh at that same index.
            For cyklus = 1 To core.pocetzaklkol
                sw.WriteLine("<th valign='top' width='200 px' >" & cyklus & " " & loader.lng_round & " " & core.nazvyletovychuloh(cyklus) & "</th>")
            Next

            ' The upper bound is inclusive, so celkemvevybraneagecat = 9 writes ten rows, indexes
            ' 0 to 9.
            For cyklus = 0 To core.celkemvevybraneagecat
                sw.WriteLine("<tr>")
                Dim r, g, b As String
                Dim barva As String

                r = core.Panel13.Controls("age_finalovapozice_" & cyklus).BackColor.R.ToString
                g = core.Panel13.Controls("age_finalovapozice_" & cyklus).BackColor.G.ToString
                b = core.Panel13.Controls("age_finalovapozice_" & cyklus).BackColor.B.ToString

                ' Each colour byte is turned into text and then back into a number by Hex, which
                ' then yields hex digits padded to two places. For example, R=255, G=165, B=0
                ' gives "FF", "A5", "00", and so "FFA500".
                barva = Hex(r).PadLeft(2, "0"c) & Hex(g).PadLeft(2, "0"c) & Hex(b).PadLeft(2, "0"c)
                ' Rows with an index below pocetstartovistfinale get an asterisk after the
                ' position. With a value of 6, rows 0 to 5 are marked. The asterisk sits right
                ' after the text in the coloured variant and after a space in the plain one.
                If cyklus < core.pocetstartovistfinale Then
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        sw.WriteLine("<td align='center'   bgcolor='#" & barva & "'>" & core.Panel13.Controls("age_finalovapozice_" & cyklus).text & "* </td>")
                    Else
                        sw.WriteLine("<td align='center' >" & core.Panel13.Controls("age_finalovapozice_" & cyklus).Text & " *</td>")
                    End If
                Else
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        sw.WriteLine("<td align='center'   bgcolor='#" & barva & "'>" & core.Panel13.Controls("age_finalovapozice_" & cyklus).Text & " </td>")
                    Else
                        sw.WriteLine("<td align='center'>" & core.Panel13.Controls("age_finalovapozice_" & cyklus).Text & " </td>")
                    End If
                End If
                ' Suffix 1 of age_finalovaarruz is the name column. It is always bold and never
                ' coloured, which is why the round loop below starts at 2.
                sw.WriteLine("<td align='left' ><b>" & core.Panel13.Controls("age_finalovaarruz_1_" & cyklus).Text & " </b></td>")
                If core.ComboBox_prepna1000celkove.SelectedIndex = 0 Then

                    r = core.Panel13.Controls("age_finalovasectvys_prep_" & cyklus).BackColor.R.ToString
                    g = core.Panel13.Controls("age_finalovasectvys_prep_" & cyklus).BackColor.G.ToString
                    b = core.Panel13.Controls("age_finalovasectvys_prep_" & cyklus).BackColor.B.ToString
                    barva = Hex(r).PadLeft(2, "0"c) & Hex(g).PadLeft(2, "0"c) & Hex(b).PadLeft(2, "0"c)
                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        sw.WriteLine("<td align='center' width='20px' bgcolor='#" & barva & "'>" & core.Panel13.Controls("age_finalovasectvys_prep_" & cyklus).Text & " </td>")
                    Else
                        sw.WriteLine("<td align='center' width='20px' >" & core.Panel13.Controls("age_finalovasectvys_prep_" & cyklus).Text & " </td>")
                    End If
                End If
                ' The total column is always written, whatever the combo box shows.
                r = core.Panel13.Controls("age_finalovasectvys_" & cyklus).BackColor.R.ToString
                g = core.Panel13.Controls("age_finalovasectvys_" & cyklus).BackColor.G.ToString
                b = core.Panel13.Controls("age_finalovasectvys_" & cyklus).BackColor.B.ToString
                barva = Hex(r).PadLeft(2, "0"c) & Hex(g).PadLeft(2, "0"c) & Hex(b).PadLeft(2, "0"c)

                If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                    sw.WriteLine("<td align='center' width='20px' bgcolor='#" & barva & "'>" & core.Panel13.Controls("age_finalovasectvys_" & cyklus).Text & " </td>")
                Else
                    sw.WriteLine("<td align='center' width='20px' >" & core.Panel13.Controls("age_finalovasectvys_" & cyklus).Text & " </td>")
                End If
                Dim radektext As String
                Dim radektextpolozka() As String
                ' Round cells use suffixes 2 to pocetzaklkol+1. With 3 rounds it reads suffixes 2,
                ' 3 and 4, which line up with headers 1, 2 and 3.
                For rundacyklus = 2 To core.pocetzaklkol + 1

                    r = core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.R.ToString
                    g = core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.G.ToString
                    b = core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.B.ToString
                    barva = Hex(r).PadLeft(2, "0"c) & Hex(g).PadLeft(2, "0"c) & Hex(b).PadLeft(2, "0"c)

                    ' Split on vbNewLine keeps only the text before the first line break.
                    If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                        radektextpolozka = Split(core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).Text, vbNewLine)
                        radektext = radektextpolozka(0)
                    Else
                        radektext = core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).Text
                    End If

                    ' When item 2 is also checked, no newlines are left by this point, so the
                    ' replacement changes nothing.
                    If CheckedListBox1.GetItemCheckState(1) = CheckState.Checked Then
                        radektext = Replace(radektext, vbNewLine, "<br>")
                    End If
                    ' Formatted results replace whatever radektext was built above, including the
                    ' <br> replacement. They read the second line of the cell text, empty in a
                    ' one-line cell.
                    If CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then
                        ' Appending vbNewLine before the split makes sure the array has at least
                        ' two elements, so index 1 can always be read.
                        radektextpolozka = Split(core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).Text & vbNewLine, vbNewLine)
                        Dim prepis As String

                        ' With item 2 checked, only the formatted second line is shown. Otherwise
                        ' the first line is kept above it, separated by <br>.
                        If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
                            prepis = ""
                        Else
                            prepis = radektextpolozka(0) & "<br>"
                        End If
                        radektext = prepis & core.niceresults(radektextpolozka(1))
                    End If

                    If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
                        ' Color.ToString gives "Color [Name]" only for colours created from a
                        ' known name. A colour with the same RGB made from numbers prints as
                        ' "Color [A=..., R=...]" and is not struck through. Cells in these two
                        ' colours are struck through either way; item 0 only decides whether
                        ' bgcolor is added.
                        If core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.ToString = "Color [PaleVioletRed]" Or core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.ToString = "Color [GreenYellow]" Then
                            sw.WriteLine("<td align='center' width='20px' bgcolor='#" & barva & "'><span style='text-decoration: line-through'>" & radektext & "</span></td>")
                        Else
                            sw.WriteLine("<td align='center' width='20px' bgcolor='#" & barva & "'><span style='text-decoration: none'>" & radektext & "</span></td>")
                        End If

                    Else
                        If core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.ToString = "Color [PaleVioletRed]" Or core.Panel13.Controls("age_finalovaarruz_" & rundacyklus & "_" & cyklus).BackColor.ToString = "Color [GreenYellow]" Then
                            sw.WriteLine("<td align='center' width='20px'><span style='text-decoration: line-through'>" & radektext & "</span></td>")
                        Else
                            sw.WriteLine("<td align='center' width='20px'><span style='text-decoration: none'>" & radektext & "</span></td>")
                        End If
                    End If

                Next
                sw.WriteLine("</tr>")
            Next
            sw.WriteLine("    </tr> </table>")

            ' The footer is a borderless two-cell table, with footer1 on the left and footer2 on
            ' the right.
            sw.WriteLine("<br><table width='100%' border='0px'>")
            sw.WriteLine("<tr>")
            sw.WriteLine("<td width='50%'><p><strong>" & loader.footer1 & "</strong></p></td>")
            sw.WriteLine("<td width='50%'><p align='right'><strong>" & loader.footer2 & "</strong></p></td>")
            sw.WriteLine("</tr>")
            sw.WriteLine("</table>")

            sw.WriteLine(" </body>")
            sw.WriteLine(" </html>")

            End Using
        Else
            ' Nothing is written in this branch, so any earlier file at the same path is left
            ' unchanged.
            MsgBox(loader.lng_notrozl, MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        printhtml()
        ' kontrola2 is read again after printhtml, so a false value closes the form without
        ' printing. The colon puts both statements on one line under the If.
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        core.prepareprint(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html12 & ".html")
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        printhtml()
        ' Same guard as the print handler, so preparesave only receives the path after printhtml
        ' has written the file.
        If Not core.kontrola2 Then Me.Close() : Exit Sub
        core.preparesave(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html12 & ".html")
        ' The form is closed before the question is asked, so the prompt appears after the dialog
        ' is gone. Answering Yes passes the same path to Process.Start.
        Me.Close()
        If MsgBox(loader.lng_openfile, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            System.Diagnostics.Process.Start(core.path_save & loader.fileseparator & "..\tisk\" & loader.loader_soutezname & "_" & loader.lng_html12 & ".html")
        End If
    End Sub

End Class
