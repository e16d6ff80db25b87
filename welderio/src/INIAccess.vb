Imports System.IO

''' <summary>
''' Reads and writes INI files in managed code with the rules of the Windows profile functions:
''' a missing file, section or key gives the default, a write creates file and section, names
''' match without regard to case.
''' </summary>
Public Module INIAccess

    Private Function NactiRadky(ByVal soubor As String) As List(Of String)
        If File.Exists(soubor) Then Return New List(Of String)(File.ReadAllLines(soubor))
        Return New List(Of String)
    End Function

    ' Index of the "[section]" line, or -1.
    Private Function NajdiSekci(ByVal radky As List(Of String), ByVal sekce As String) As Integer
        For i As Integer = 0 To radky.Count - 1
            Dim r As String = radky(i).Trim()
            If r.StartsWith("[") AndAlso r.EndsWith("]") AndAlso String.Equals(r.Substring(1, r.Length - 2).Trim(), sekce, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' Index of the first line after the section's last line.
    Private Function KonecSekce(ByVal radky As List(Of String), ByVal zacatek As Integer) As Integer
        Dim i As Integer = zacatek + 1
        While i < radky.Count AndAlso Not radky(i).Trim().StartsWith("[")
            i += 1
        End While
        Return i
    End Function

    Private Function NajdiKlic(ByVal radky As List(Of String), ByVal zacatek As Integer, ByVal klic As String) As Integer
        For i As Integer = zacatek + 1 To KonecSekce(radky, zacatek) - 1
            Dim r As String = radky(i)
            Dim rovnase As Integer = r.IndexOf("="c)
            If rovnase > 0 AndAlso String.Equals(r.Substring(0, rovnase).Trim(), klic, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Public Function INIRead(ByVal soubor As String, ByVal sekce As String, ByVal klic As String, ByVal vychozi As String) As String
        Dim radky As List(Of String) = NactiRadky(soubor)
        Dim s As Integer = NajdiSekci(radky, sekce)
        If s < 0 Then Return vychozi
        Dim k As Integer = NajdiKlic(radky, s, klic)
        If k < 0 Then Return vychozi
        Dim hodnota As String = radky(k).Substring(radky(k).IndexOf("="c) + 1).Trim()
        ' As with the Windows profile functions, quotes around a value keep its outer spaces.
        If hodnota.Length >= 2 AndAlso hodnota.StartsWith("""") AndAlso hodnota.EndsWith("""") Then hodnota = hodnota.Substring(1, hodnota.Length - 2)
        Return hodnota
    End Function

    Public Sub INIWrite(ByVal soubor As String, ByVal sekce As String, ByVal klic As String, ByVal hodnota As String)
        Dim radky As List(Of String) = NactiRadky(soubor)
        Dim s As Integer = NajdiSekci(radky, sekce)
        If s < 0 Then
            radky.Add("[" & sekce & "]")
            s = radky.Count - 1
        End If
        Dim k As Integer = NajdiKlic(radky, s, klic)
        If k >= 0 Then
            radky(k) = klic & "=" & hodnota
        Else
            radky.Insert(KonecSekce(radky, s), klic & "=" & hodnota)
        End If
        File.WriteAllLines(soubor, radky.ToArray())
    End Sub

    Public Sub INIDelete(ByVal soubor As String, ByVal sekce As String)
        Dim radky As List(Of String) = NactiRadky(soubor)
        Dim s As Integer = NajdiSekci(radky, sekce)
        If s < 0 Then Return
        radky.RemoveRange(s, KonecSekce(radky, s) - s)
        File.WriteAllLines(soubor, radky.ToArray())
    End Sub

    ''' <summary>
    ''' Points for the printed sheets: cut down (never up) to two decimal places of the value as the
    ''' caller holds it (a Single sum by its own digits, a text as written).
    ''' </summary>
    Public Function roundDown(ByVal hodnota As Object) As String
        Return CStr(Math.Floor(CDec(hodnota) * 100) / 100)
    End Function

End Module
