''' <summary>
''' The contest clock on TabPage5: the working time and the preparation time of the base rounds
''' (Timer1, Label979) or of the final (Timer2, Label17). The working time lasts
''' last10basem:last10bases (final: last10finm:last10fins); its colour follows the category's
''' z_/f_ zelena/oranzova/cervena odvteriny in definice_pravidel.ini (seconds elapsed). The
''' preparation time starts and stops as set in clocksetup. With usemp3 "ano" the contest's sounds
''' (mp3_1 to mp3_4, from the sounds folders beside the program) play through csMusicMedia.
''' </summary>
Partial Public Class core

    ''' <summary>clocksetup's choices (1 to 3 in the order of its radio buttons) and times.</summary>
    Public timemachine_starttype As Integer = 1
    Public timemachine_stoptype As Integer = 1
    Public timemachine_afterwtype As Integer = 1
    Public timemachine_afterptype As Integer = 1
    Public preparationstartin As TimeSpan
    Public prepartimestopin As TimeSpan
    Public prepartimestopafter As TimeSpan
    ''' <summary>Where the time runs: "zakladni" (Timer1, Label979) or "finale" (Timer2, Label17).</summary>
    Public kdemabezetcas As String = "zakladni"

    Friend pracovni_bezi As Boolean
    Friend pripravny_bezi As Boolean
    Private pracovni_ubehlo As TimeSpan
    Private pripravny_ubehlo As TimeSpan
    Private pracovni_delka As TimeSpan
    ''' <summary>Green, orange and red from these seconds of the working time.</summary>
    Private prahy() As Integer = {0, 0, 0}
    Private ReadOnly stopky As New Stopwatch
    Private posledni As TimeSpan
    ''' <summary>The working time's sound plays under the alias "pracovni", the preparation time's under "pripravny".</summary>
    Friend ReadOnly zvuk As New csMusicMedia

    ''' <summary>Reads the clock setup that clocksetup saved for this contest.</summary>
    Public Sub load_hodiny()
        Dim ini As String = path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini"
        timemachine_starttype = CInt(INIRead(ini, "base", "prepstart", "1"))
        timemachine_stoptype = CInt(INIRead(ini, "base", "prepstop", "1"))
        timemachine_afterwtype = CInt(INIRead(ini, "base", "afterw", "1"))
        timemachine_afterptype = CInt(INIRead(ini, "base", "afterp", "1"))
        preparationstartin = New TimeSpan(0, CInt(INIRead(ini, "base", "prepstartinmin", "0")), CInt(INIRead(ini, "base", "prepstartinsec", "0")))
        prepartimestopin = New TimeSpan(0, CInt(INIRead(ini, "base", "preplenmin", "0")), CInt(INIRead(ini, "base", "preplensec", "0")))
        prepartimestopafter = New TimeSpan(0, CInt(INIRead(ini, "base", "prepstopaftermin", "0")), CInt(INIRead(ini, "base", "prepstopaftersec", "0")))
    End Sub

    Private Sub casovac_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick, Timer2.Tick
        Dim ted As TimeSpan = stopky.Elapsed
        Dim krok As TimeSpan = ted - posledni
        posledni = ted
        posun_hodiny(krok)
    End Sub

    ''' <summary>
    ''' Moves the running times on by krok. The start and stop points of the preparation time are
    ''' compared with the working time as shown (counting down when reversetime is checked).
    ''' </summary>
    Friend Sub posun_hodiny(ByVal krok As TimeSpan)
        Dim pracovni_bezel As Boolean = pracovni_bezi
        Dim pred As Integer = zobrazeny_pracovni()
        If pripravny_bezi Then pripravny_ubehlo += krok
        If pracovni_bezel Then pracovni_ubehlo += krok
        ukaz_cas()
        If pripravny_bezi AndAlso timemachine_stoptype = 2 AndAlso prepartimestopafter > TimeSpan.Zero AndAlso pripravny_ubehlo >= prepartimestopafter Then zastav_pripravny(True)
        If pracovni_bezel Then
            Dim posledni10 As TimeSpan = pracovni_delka - TimeSpan.FromSeconds(10)
            If pracovni_ubehlo >= posledni10 And pracovni_ubehlo - krok < posledni10 Then hraj("pracovni", "sounds\last10sec\", ComboBox_mp3_3)
            Dim ted As Integer = zobrazeny_pracovni()
            If ted <> pred Then
                If pripravny_bezi AndAlso timemachine_stoptype = 1 AndAlso ted = prepartimestopin.TotalSeconds Then zastav_pripravny(True)
                If Not pripravny_bezi AndAlso timemachine_starttype = 1 AndAlso ted = preparationstartin.TotalSeconds Then spust_pripravny()
            End If
            ' Without a length set, the working time runs until stopped.
            If pracovni_delka > TimeSpan.Zero AndAlso pracovni_ubehlo >= pracovni_delka Then zastav_pracovni(True)
        End If
    End Sub

    Private Function zobrazeny_pracovni() As Integer
        Dim s As Integer = Int(pracovni_ubehlo.TotalSeconds)
        If reversetime.Checked AndAlso pracovni_delka > TimeSpan.Zero Then Return CInt(pracovni_delka.TotalSeconds) - s
        Return s
    End Function

    Private Function zobrazeny_pripravny() As Integer
        Dim s As Integer = Int(pripravny_ubehlo.TotalSeconds)
        If reversetime.Checked AndAlso timemachine_stoptype = 2 AndAlso prepartimestopafter > TimeSpan.Zero Then Return CInt(prepartimestopafter.TotalSeconds) - s
        Return s
    End Function

    ''' <summary>The working time when it runs, else the preparation time (in blue).</summary>
    Private Sub ukaz_cas()
        Dim cil As Label = If(kdemabezetcas = "finale", Label17, Label979)
        If pracovni_bezi Then
            Dim s As Integer = Int(pracovni_ubehlo.TotalSeconds)
            cil.Text = mmss(zobrazeny_pracovni())
            cil.ForeColor = If(s >= prahy(2), Color.Red, If(s >= prahy(1), Color.Orange, If(s >= prahy(0), Color.Green, SystemColors.ControlText)))
        ElseIf pripravny_bezi Then
            cil.Text = mmss(zobrazeny_pripravny())
            cil.ForeColor = Color.Blue
        End If
    End Sub

    Private Function mmss(ByVal s As Integer) As String
        Return (s \ 60).ToString("00") & ":" & (s Mod 60).ToString("00")
    End Function

    ''' <summary>A timer is enabled exactly while a time of its phase runs (velke_hodiny relies on it).</summary>
    Private Sub nastav_casovace()
        Dim bezi As Boolean = pracovni_bezi Or pripravny_bezi
        If bezi And Not (Timer1.Enabled Or Timer2.Enabled) Then
            stopky.Restart()
            posledni = TimeSpan.Zero
        End If
        Timer1.Enabled = bezi And kdemabezetcas <> "finale"
        Timer2.Enabled = bezi And kdemabezetcas = "finale"
    End Sub

    Private Sub spust_pracovni()
        Dim pravidla As String = loader.startuppath & loader.fileseparator & "definice_pravidel.ini"
        Dim kat As String = CStr(volbakategorie.SelectedItem)
        If kdemabezetcas = "finale" Then
            pracovni_delka = New TimeSpan(0, CInt(last10finm.Value), CInt(last10fins.Value))
            hraj("pracovni", "sounds\", ComboBox_mp3_2)
            prahy = {CInt(INIRead(pravidla, kat, "f_zelenaodvteriny", "0")), CInt(INIRead(pravidla, kat, "f_oranzovaodvteriny", "600")), CInt(INIRead(pravidla, kat, "f_cervenaodvteriny", "840"))}
        Else
            pracovni_delka = New TimeSpan(0, CInt(last10basem.Value), CInt(last10bases.Value))
            hraj("pracovni", "sounds\", ComboBox_mp3_1)
            prahy = {CInt(INIRead(pravidla, kat, "z_zelenaodvteriny", "0")), CInt(INIRead(pravidla, kat, "z_oranzovaodvteriny", "480")), CInt(INIRead(pravidla, kat, "z_cervenaodvteriny", "560"))}
        End If
        pracovni_ubehlo = TimeSpan.Zero
        pracovni_bezi = True
        nastav_casovace()
        ukaz_cas()
    End Sub

    Private Sub spust_pripravny()
        pripravny_ubehlo = TimeSpan.Zero
        pripravny_bezi = True
        nastav_casovace()
        ukaz_cas()
        hraj("pripravny", "sounds\preparationtime\", ComboBox_mp3_4)
    End Sub

    ''' <summary>Plays the file chosen in seznam from slozka beside the program, if the contest uses its sounds.</summary>
    Private Sub hraj(ByVal kanal As String, ByVal slozka As String, ByVal seznam As ComboBox)
        If usemp3.SelectedIndex <> 1 Or seznam.SelectedItem Is Nothing Then Return
        zvuk.fileToLoadAndPlay(kanal) = loader.startuppath & slozka & seznam.SelectedItem
        zvuk.playMusic(kanal)
    End Sub

    ''' <summary>
    ''' samo: the working time has run out. Only then does the setup's follow-up happen; the stop
    ''' button just stops it.
    ''' </summary>
    Private Sub zastav_pracovni(ByVal samo As Boolean)
        pracovni_bezi = False
        nastav_casovace()
        ukaz_cas()
        If Not samo Then
            zvuk.stopPlay("pracovni")
            Return
        End If
        If timemachine_starttype = 2 AndAlso Not pripravny_bezi Then spust_pripravny()
        Select Case timemachine_afterwtype
            Case 1 : spust_pracovni()
            Case 2 : If Not pripravny_bezi Then spust_pripravny()
        End Select
    End Sub

    ''' <summary>samo: stopped by the setup's rule (stop types 1 and 2), which brings the follow-up.</summary>
    Private Sub zastav_pripravny(ByVal samo As Boolean)
        pripravny_bezi = False
        nastav_casovace()
        ukaz_cas()
        If Not samo Then
            zvuk.stopPlay("pripravny")
            Return
        End If
        Select Case timemachine_afterptype
            Case 1 : spust_pripravny()
            Case 2 : If Not pracovni_bezi Then spust_pracovni()
        End Select
    End Sub

    ''' <summary>Starting a time of the other phase first stops what runs in this one.</summary>
    Private Sub prepni_fazi(ByVal tlacitko As Object)
        Dim faze As String = If(tlacitko Is pracovni_start_f Or tlacitko Is pripravny_start_f, "finale", "zakladni")
        If faze = kdemabezetcas Then Return
        pracovni_bezi = False
        pripravny_bezi = False
        nastav_casovace()
        kdemabezetcas = faze
    End Sub

    Private Function je_faze(ByVal tlacitko As Object) As Boolean
        Return (tlacitko Is pracovni_stop_f Or tlacitko Is pripravny_stop_f) = (kdemabezetcas = "finale")
    End Function

    Private Sub pracovni_start_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pracovni_start_z.Click, pracovni_start_f.Click
        prepni_fazi(sender)
        spust_pracovni()
    End Sub

    Private Sub pracovni_stop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pracovni_stop_z.Click, pracovni_stop_f.Click
        If je_faze(sender) And pracovni_bezi Then zastav_pracovni(False)
    End Sub

    Private Sub pripravny_start_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pripravny_start_z.Click, pripravny_start_f.Click
        prepni_fazi(sender)
        spust_pripravny()
    End Sub

    Private Sub pripravny_stop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pripravny_stop_z.Click, pripravny_stop_f.Click
        If je_faze(sender) And pripravny_bezi Then zastav_pripravny(False)
    End Sub

    Private Sub Button_nastavenicasu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_nastavenicasu.Click
        clocksetup.Show()
    End Sub

    Private Sub Button_velkehodiny_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_velkehodiny.Click
        velke_hodiny.Show()
    End Sub

End Class
