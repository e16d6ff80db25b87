Imports welderio.My

Public Class LoaderTests

    <Fact>
    Public Sub Start_lists_each_contest_with_its_description_and_texts_from_the_language_file()
        Dim souteze As String = Path.Combine(Slozka, "..", "souteze")
        Directory.CreateDirectory(souteze)
        Dim a As String = Path.Combine(souteze, "lt_a_soutez.xml")
        Dim b As String = Path.Combine(souteze, "lt_b_soutez.xml")
        File.WriteAllText(a, "<?xml version=""1.0"" encoding=""utf-8""?><sorgdata><data><desc>Pohár A</desc></data></sorgdata>")
        File.WriteAllText(b, "<?xml version=""1.0"" encoding=""utf-8""?><sorgdata><data><desc>Pohár B</desc></data></sorgdata>")
        Try
            UI.Run(Sub()
                       Dim okno = MyProject.Forms.loader
                       okno.Show()
                       okno.nacti_souteze()
                       Dim ocekavane As New List(Of String)
                       ' The expected list follows the order GetFiles returns for the loader's
                       ' folder, so the check covers both the format and the order of the lt_
                       ' entries.
                       For Each f As FileInfo In New DirectoryInfo(okno.txtDir.Text).GetFiles("*.xml")
                           If f.Name.StartsWith("lt_") Then ocekavane.Add(If(f.Name.StartsWith("lt_a"), "lt_a_soutez - Pohár A", "lt_b_soutez - Pohár B"))
                       Next
                       Dim nase = okno.lstFiles.Items.Cast(Of String).Where(Function(s) s.StartsWith("lt_")).ToList()
                       Assert.Equal(ocekavane, nase)
                       ' The window title is the lng_loadcontests text from cestina.lng. The
                       ' NotEqual catches a window that shows the bare key instead.
                       Assert.Equal(INIAccess.INIRead(Path.Combine(Slozka, "cestina.lng"), "lng", "lng_loadcontests", "?"), okno.Text)
                       Assert.NotEqual("lng_loadcontests", okno.Text)
                   End Sub)
        Finally
            ' Both contest files are removed even if an assertion fails.
            File.Delete(a)
            File.Delete(b)
        End Try
    End Sub

End Class
