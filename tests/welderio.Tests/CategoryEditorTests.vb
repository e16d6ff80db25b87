Imports welderio.My

''' <summary>
''' The category rules editor, opened as a user opens it: the category editor button (Button13) of
''' the new-contest window (from the loader's new contest button). Every test puts the two rules files back as they were.
''' </summary>
Public Class CategoryEditorTests
    Private ReadOnly pravidla As String = Path.Combine(Slozka, "definice_pravidel.ini")
    Private ReadOnly vychozi As String = Path.Combine(Slozka, "default_data.ini")

    ''' <summary>
    ''' Reaches the editor by the same clicks a user makes: loader, new contest button, then
    ''' Button13 of nova_soutez. Single fails the test if no editor window, or more than one, is
    ''' open.
    ''' </summary>
    Private Function Otevri() As categoryeditor
        MyProject.Forms.loader.Show()
        MyProject.Forms.loader.btnnova.PerformClick()
        MyProject.Forms.nova_soutez.Button13.PerformClick()
        Return Application.OpenForms.OfType(Of categoryeditor)().Single()
    End Function

    ' Runs the body on the UI thread, closes both windows afterwards and restores both files.
    Private Sub SEditorem(ByVal telo As Action(Of categoryeditor))
        ' Both files are read as raw bytes before the body runs. The Finally can then write them
        ' back byte for byte even when an assertion inside UI.Run throws.
        Dim p As Byte() = File.ReadAllBytes(pravidla)
        Dim d As Byte() = File.ReadAllBytes(vychozi)
        Try
            UI.Run(Sub()
                       Dim ed As categoryeditor = Otevri()
                       Try
                           telo(ed)
                       Finally
                           ' OpenForms is copied with ToList first, because closing a form removes
                           ' it from that collection during the loop. Only the editor and the
                           ' new-contest window are closed; the loader stays open.
                           For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                               If f.Name = "categoryeditor" OrElse f.Name = "nova_soutez" Then f.Close()
                           Next
                       End Try
                   End Sub)
        Finally
            File.WriteAllBytes(pravidla, p)
            File.WriteAllBytes(vychozi, d)
        End Try
    End Sub

    ' A test category in slot cat20 with a few rules and defaults of its own.
    Private Sub TestovaciKategorie()
        ' The slot key cat20 in section categoryeditor names the category. Its rules go to a
        ' section of that name in definice_pravidel.ini and its defaults to a section of the same
        ' name in default_data.ini; the tests read both back from there.
        INIAccess.INIWrite(pravidla, "categoryeditor", "cat20", "CE_test")
        INIAccess.INIWrite(pravidla, "CE_test", "pocetbodu", "7")
        INIAccess.INIWrite(pravidla, "CE_test", "penalizace1_let_zacatek", "610")
        INIAccess.INIWrite(pravidla, "CE_test", "zapis_score_pristani", "100;90")
        INIAccess.INIWrite(vychozi, "CE_test", "kola", "3")
        INIAccess.INIWrite(vychozi, "CE_test", "hod", "8")
        ' The comma is the decimal separator in this file: "1,5" must load as 1.5 in fxj_pod.
        INIAccess.INIWrite(vychozi, "CE_test", "fxjpod", "1,5")
        INIAccess.INIWrite(vychozi, "CE_test", "usefxj", "True")
        INIAccess.INIWrite(pravidla, "CE_test", "bonuspoints", "30;20;10")
    End Sub

    <Fact>
    Public Sub Opens_from_the_new_contest_window_with_the_categories_of_the_rules_file()
        SEditorem(Sub(ed)
                      Assert.True(ed.Visible)
                      Assert.NotEqual("", ed.cat1.Text)
                      For i As Integer = 1 To 20
                          ' Each of the twenty slot buttons is found by name inside GroupBox1 and
                          ' must show its slot's value. A slot with no key shows an empty string.
                          Assert.Equal(INIAccess.INIRead(pravidla, "categoryeditor", "cat" & i, ""), ed.GroupBox1.Controls("cat" & i).Text)
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub Choosing_a_category_loads_its_rules_and_defaults()
        TestovaciKategorie()
        SEditorem(Sub(ed)
                      ed.cat20.PerformClick()
                      Assert.Equal("CE_test", ed.nazevkat.Text)
                      Assert.Equal("7", ed.pocetbodu.Text)
                      Assert.Equal("610", ed.TextBox9.Text)
                      ' Neither this value nor 150 for fxj_vypinaci below is written by
                      ' TestovaciKategorie, so the editor derives both when the category loads.
                      Assert.Equal("659", ed.TextBox10.Text)
                      ' kola "3" loads as SelectedIndex 3, so the list index equals the number of
                      ' rounds. The save test relies on the same mapping with 5.
                      Assert.Equal(3, ed.volbakol.SelectedIndex)
                      Assert.Equal("8", ed.ComboBoxHOD.Text)
                      Assert.Equal(1.5D, ed.fxj_pod.Value)
                      Assert.Equal(150D, ed.fxj_vypinaci.Value)
                      ' usefxj "True" in the defaults file checks useheight.
                      Assert.True(ed.useheight.Checked)
                  End Sub)
    End Sub

    <Fact>
    Public Sub A_rule_saved_with_the_save_button_is_in_the_files_and_loads_again()
        TestovaciKategorie()
        SEditorem(Sub(ed)
                      ed.cat20.PerformClick()
                      ed.TextBox9.Text = "620"
                      ed.volbakol.SelectedIndex = 5
                      ed.fxj_pod.Value = 0.5D
                      ' Button4 writes rules to definice_pravidel.ini and defaults to
                      ' default_data.ini. For example, index 5 is stored as kola "5" and 0.5 as
                      ' "0,5".
                      ed.Button4.PerformClick()
                      Assert.Equal("620", INIAccess.INIRead(pravidla, "CE_test", "penalizace1_let_zacatek", ""))
                      Assert.Equal("5", INIAccess.INIRead(vychozi, "CE_test", "kola", ""))
                      Assert.Equal("0,5", INIAccess.INIRead(vychozi, "CE_test", "fxjpod", ""))
                      ' The fields are cleared and the selection reset before cat20 is clicked
                      ' again. The asserts that follow can therefore pass only if the values
                      ' really come back from the files.
                      ed.TextBox9.Text = ""
                      ed.volbakol.SelectedIndex = 0
                      ed.cat20.PerformClick()
                      Assert.Equal("620", ed.TextBox9.Text)
                      Assert.Equal(5, ed.volbakol.SelectedIndex)
                      Assert.Equal(0.5D, ed.fxj_pod.Value)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Landing_table_check_lists_the_table_with_the_column_words()
        SEditorem(Sub(ed)
                      ' The words system_points, system_distance and system_cuts are listed as the
                      ' loader's column words, while the numbers pass unchanged. Five
                      ' semicolon-separated fields give five list items.
                      ed.RichTextBox1.Text = "system_points;system_distance;system_cuts;100;90"
                      ed.Button3.PerformClick()
                      Assert.Equal(New String() {MyProject.Forms.loader.system_points, MyProject.Forms.loader.system_distance, MyProject.Forms.loader.system_cuts, "100", "90"},
                                   ed.ListBox1.Items.Cast(Of String).ToArray())
                  End Sub)
    End Sub

    <Fact>
    Public Sub Deleting_a_category_removes_it_from_both_files_and_the_list()
        TestovaciKategorie()
        SEditorem(Sub(ed)
                      ed.cat20.PerformClick()
                      ed.Button5.PerformClick()
                      Assert.Equal("", ed.cat20.Text)
                      ' The "?" default tells a removed key from an empty one. The slot key stays
                      ' in the file with an empty value, while the category's sections are gone
                      ' from both files, so those reads fall back to "?".
                      Assert.Equal("", INIAccess.INIRead(pravidla, "categoryeditor", "cat20", "?"))
                      Assert.Equal("?", INIAccess.INIRead(pravidla, "CE_test", "pocetbodu", "?"))
                      Assert.Equal("?", INIAccess.INIRead(vychozi, "CE_test", "kola", "?"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub Both_option_pages_are_reached_with_their_buttons()
        SEditorem(Sub(ed)
                      ' The editor opens on GroupBox2. Button1 and Button2 show GroupBox3, and
                      ' Button6 goes back to GroupBox2.
                      Assert.True(ed.GroupBox2.Visible)
                      Assert.False(ed.GroupBox3.Visible)
                      ed.Button1.PerformClick()
                      Assert.False(ed.GroupBox2.Visible)
                      Assert.True(ed.GroupBox3.Visible)
                      ed.Button6.PerformClick()
                      Assert.True(ed.GroupBox2.Visible)
                      Assert.False(ed.GroupBox3.Visible)
                      ed.Button2.PerformClick()
                      Assert.True(ed.GroupBox3.Visible)
                  End Sub)
    End Sub

    <Fact>
    Public Sub With_every_category_deleted_both_windows_close_and_open_with_empty_lists()
        ' pravidla is copied here, before the test category and the blanked slots are written.
        ' SEditorem's own copy is taken later and would restore the altered file.
        Dim p As Byte() = File.ReadAllBytes(pravidla)
        TestovaciKategorie()
        ' With slots 1 to 19 blanked, CE_test in cat20 is the only category, so deleting it leaves
        ' none.
        For i As Integer = 1 To 19
            INIAccess.INIWrite(pravidla, "categoryeditor", "cat" & i, "")
        Next
        Try
            SEditorem(Sub(ed)
                          ed.cat20.PerformClick()
                          ed.Button5.PerformClick()
                          ed.Close()
                          Assert.Empty(MyProject.Forms.nova_soutez.volbakategorie.Items)
                          MyProject.Forms.nova_soutez.Close()
                          ' A fresh new-contest window is opened through the loader to check that
                          ' its other list, volbakatint, also starts empty.
                          MyProject.Forms.loader.btnnova.PerformClick()
                          Assert.Empty(MyProject.Forms.nova_soutez.volbakatint.Items)
                      End Sub)
        Finally
            File.WriteAllBytes(pravidla, p)
        End Try
    End Sub

    <Fact>
    Public Sub Sounds_are_offered_from_the_program_folder_when_started_from_another_folder()
        Dim zvuk As String = Path.Combine(Slozka, "sounds", "last10sec", "ce_test.mp3")
        Dim puvodni As String = Environment.CurrentDirectory
        File.WriteAllBytes(zvuk, {})
        ' The sound file lies in the program folder's sounds/last10sec. Moving the current
        ' directory to the temp folder makes a lookup relative to the working directory find
        ' nothing, so the assert shows the program folder is used.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            SEditorem(Sub(ed) Assert.Contains("ce_test.mp3", ed.ComboBox_mp3_3.Items.Cast(Of String)))
        Finally
            Environment.CurrentDirectory = puvodni
            File.Delete(zvuk)
        End Try
    End Sub

    <Fact>
    Public Sub Bonus_points_prompt_cancelled_keeps_the_bonus_points()
        TestovaciKategorie()
        SEditorem(Sub(ed)
                      ed.cat20.PerformClick()
                      ' Button8 opens a modal "bonus points" prompt, and PerformClick does not
                      ' return while it is open. This WinForms timer ticks on the UI thread inside
                      ' the modal loop every 100 ms and clicks the prompt's Cancel button.
                      Dim casovac As New Windows.Forms.Timer With {.Interval = 100}
                      AddHandler casovac.Tick, Sub()
                                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Text = "bonus points").ToList()
                                                       f.Controls.OfType(Of Button).Single(Function(b) b.Text = "Cancel").PerformClick()
                                                   Next
                                               End Sub
                      casovac.Start()
                      ed.Button8.PerformClick()
                      casovac.Dispose()
                      ' Saving after the cancel must leave bonuspoints exactly as
                      ' TestovaciKategorie wrote it.
                      ed.Button4.PerformClick()
                      Assert.Equal("30;20;10", INIAccess.INIRead(pravidla, "CE_test", "bonuspoints", ""))
                  End Sub)
    End Sub

    <Fact>
    Public Sub On_close_the_new_contest_window_lists_the_saved_categories()
        TestovaciKategorie()
        SEditorem(Sub(ed)
                      ed.Close()
                      Dim ocekavane As New List(Of String)
                      For i As Integer = 1 To 20
                          ' The expected list follows slots 1 to 20 in order and skips empty
                          ' slots. CE_test in cat20 therefore has to come last.
                          Dim k As String = INIAccess.INIRead(pravidla, "categoryeditor", "cat" & i, "")
                          If k <> "" Then ocekavane.Add(k)
                      Next
                      Assert.Equal("CE_test", ocekavane.Last())
                      Assert.Equal(ocekavane, MyProject.Forms.nova_soutez.volbakategorie.Items.Cast(Of String).ToList())
                  End Sub)
    End Sub

End Class
