''' <summary>
''' Lets the user edit the task for each of ten flight rounds, stored as letovaulohakola_1 to
''' letovaulohakola_10 in the contest XML. On load, F3K contests get ten combo boxes, each filled
''' with twelve task names and set to the stored index. Saving writes the ten combo indexes, or
''' otherwise the first ten text boxes' text, then persists settings and closes.
''' </summary>
Public Class editaceletulohy
    ''' <summary>
    ''' Slot 0 stays empty so index i matches TextBoxi; only slots 1 to 10 are saved.
    ''' </summary>
    Private textb(20) As TextBox
    Private combob(10) As ComboBox
    Private Sub editaceletulohy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Button1.Text = loader.lng_saveandclose
        textb(1) = TextBox1
        textb(2) = TextBox2
        textb(3) = TextBox3
        textb(4) = TextBox4
        textb(5) = TextBox5
        textb(6) = TextBox6
        textb(7) = TextBox7
        textb(8) = TextBox8
        textb(9) = TextBox9
        textb(10) = TextBox10
        textb(11) = TextBox11
        textb(12) = TextBox12
        textb(13) = TextBox13
        textb(14) = TextBox14
        textb(15) = TextBox15
        textb(16) = TextBox16
        textb(17) = TextBox17
        textb(18) = TextBox18
        textb(19) = TextBox19
        textb(20) = TextBox20

        combob(1) = ComboBox1
        combob(2) = ComboBox2
        combob(3) = ComboBox3
        combob(4) = ComboBox4
        combob(5) = ComboBox5
        combob(6) = ComboBox6
        combob(7) = ComboBox7
        combob(8) = ComboBox8
        combob(9) = ComboBox9
        combob(10) = ComboBox10

        If core.isF3K() = True Then
            For i = 1 To 10
                combob(i).Items.Clear()
                For j = 1 To 12
                    combob(i).Items.Add(core.f3ktasknames(j))
                Next
                ' The node text converts implicitly to an index, so stored "3" selects
                ' core.f3ktasknames(4).
                Dim n As Xml.XmlNode = core.actual_contest_xml.SelectSingleNode("/sorgdata/data/letovaulohakola_" & i)
                combob(i).SelectedIndex = n.InnerText
            Next


        End If
      
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If core.isF3K() = True Then
            For i As Integer = 1 To 10
                ' Saves the list position, which load reads back as SelectedIndex.
                savovaci_form_nastaveni.save_xml_actualcontest("sorgdata", "data", 8888, "letovaulohakola_" & i, combob(i).SelectedIndex, False)
            Next
        Else
            For i As Integer = 1 To 10
                savovaci_form_nastaveni.save_xml_actualcontest("sorgdata", "data", 8888, "letovaulohakola_" & i, textb(i).Text, False)
            Next
        End If
        ' Persists the edited values before closing.
        savovaci_form_nastaveni.save_nastaveni()
        Me.Close()
    End Sub
End Class
