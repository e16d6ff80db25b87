''' <summary>
''' Checks the INIAccess helpers, using one temp INI file for the file tests. INIRead returns the
''' caller's default when the file, section or key is absent, and it matches section and key names
''' case-insensitively. INIWrite creates the file and section as needed and replaces a single key.
''' INIDelete drops one whole section. roundDown cuts to two decimals and returns text in the
''' current culture.
''' </summary>
Public Class INIAccessTests
    ''' <summary>
    ''' The file tests share this one temp file, and each deletes or overwrites it before use.
    ''' </summary>
    Private ReadOnly soubor As String = Path.Combine(Path.GetTempPath(), "welderio_ini_test.ini")

    <Fact>
    Public Sub Read_gives_the_default_when_missing_and_keeps_quoted_spaces()
        File.Delete(soubor)
        ' With no file at all, the default comes back.
        Assert.Equal("x", INIAccess.INIRead(soubor, "base", "klic", "x"))
        File.WriteAllText(soubor, "[base]" & vbCrLf & "klic=1" & vbCrLf)
        Assert.Equal("y", INIAccess.INIRead(soubor, "jina", "klic", "y"))
        Assert.Equal("z", INIAccess.INIRead(soubor, "base", "jiny", "z"))
        Assert.Equal("1", INIAccess.INIRead(soubor, "BASE", "Klic", "z"))
        ' Spaces around = and after the closing quote are dropped. The quotes come off, and the
        ' leading space inside them is kept.
        File.WriteAllText(soubor, "[base]" & vbCrLf & "klic = "" (jun.)"" " & vbCrLf)
        Assert.Equal(" (jun.)", INIAccess.INIRead(soubor, "base", "klic", "z"))
    End Sub

    <Fact>
    Public Sub Write_creates_file_and_section_and_replaces_only_its_own_key()
        File.Delete(soubor)
        INIAccess.INIWrite(soubor, "F5J", "kola", "4")
        INIAccess.INIWrite(soubor, "F3K", "kola", "6")
        INIAccess.INIWrite(soubor, "F5J", "finale", "2")
        ' Rewriting kola replaces the 4 in place and leaves finale and the F3K section alone.
        INIAccess.INIWrite(soubor, "F5J", "kola", "5")
        Assert.Equal("5", INIAccess.INIRead(soubor, "F5J", "kola", ""))
        Assert.Equal("2", INIAccess.INIRead(soubor, "F5J", "finale", ""))
        Assert.Equal("6", INIAccess.INIRead(soubor, "F3K", "kola", ""))
    End Sub

    <Fact>
    Public Sub Delete_removes_the_whole_section_and_leaves_the_others()
        File.WriteAllText(soubor, "[a]" & vbCrLf & "k=1" & vbCrLf & "[b]" & vbCrLf & "k=2" & vbCrLf & "[c]" & vbCrLf & "k=3" & vbCrLf)
        INIAccess.INIDelete(soubor, "b")
        Assert.Equal("-", INIAccess.INIRead(soubor, "b", "k", "-"))
        Assert.Equal("1", INIAccess.INIRead(soubor, "a", "k", "-"))
        Assert.Equal("3", INIAccess.INIRead(soubor, "c", "k", "-"))
    End Sub

    <Fact>
    Public Sub RoundDown_cuts_to_two_decimals_never_up()
        ' cs-CZ makes the decimal separator a comma, and the expected strings use it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Assert.Equal("12,34", INIAccess.roundDown("12,349"))
        ' Whole results come without decimals, and this sum is not cut down to 999,99.
        Assert.Equal("1000", INIAccess.roundDown(999.996 + 0.004))
        ' 0.29 * 100 as a Double is 28.999999999999996, so bare truncation would give 0,28. The
        ' expected 0,29 shows that case is handled.
        Assert.Equal("0,29", INIAccess.roundDown(0.29))
        ' The sheets' bonus sums are Singles: 972.97 + 30 is 1002.96997… as a Double.
        Assert.Equal("1002,97", INIAccess.roundDown(972.97F + 30.0F))
        Assert.Equal("1002,97", INIAccess.roundDown(1002.979F))
    End Sub
End Class
