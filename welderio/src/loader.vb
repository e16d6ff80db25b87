Imports System.IO
Imports System.Xml
Imports System.Reflection

''' <summary>
''' The start window: lists the contests in the contests folder and opens the other windows. It
''' also holds the paths, the mode for nova_soutez (Label3) and the language texts every window uses.
''' </summary>
Public Class loader
    ''' <summary>
    ''' Ends in a backslash, so file names can be appended straight after it, as nacti_jazyk does
    ''' with "cestina.lng"; the folders made at load sit one level up through "..\".
    ''' </summary>
    Public startuppath As String = Application.StartupPath & "\"
    ''' <summary>
    ''' The separator the other windows insert when joining startuppath, a folder and a file name.
    ''' </summary>
    Public fileseparator As String = "\"
    ''' <summary>
    ''' Set by btnotevrit just before core.Show to the chosen contest's file name without ".xml",
    ''' cut from the list item "file name - description".
    ''' </summary>
    Public loader_soutezname As String = ""
    ''' <summary>
    ''' Set at the same moment to the folder shown in txtDir when the contest was opened.
    ''' </summary>
    Public loader_loaddir As String = ""
    ' Texts printed at the top and foot of the result sheets, and the column words of the
    ' landing table preview; they come from the language file like the lng_ texts.
    Public header1 As String = ""
    Public footer1 As String = ""
    Public footer2 As String = ""
    ''' <summary>
    ''' nacti_jazyk picks fields by name, so renaming one of these fields changes the language key
    ''' it reads or stops it from being filled.
    ''' </summary>
    Public system_points As String = ""
    Public system_distance As String = ""
    Public system_cuts As String = ""
    ''' <summary>
    ''' Holds the busy window from the last thread_pracuji(True). A second True before the matching
    ''' False replaces this and pracuji_vlakno, and a later False then reaches only the newer
    ''' window.
    ''' </summary>
    Private pracuji_okno As pracuji
    ''' <summary>
    ''' The thread that runs the busy window; thread_pracuji(False) joins it.
    ''' </summary>
    Private pracuji_vlakno As System.Threading.Thread

    ''' <summary>
    ''' Each lng_ field is looked up with its own name as the key in section "lng" of cestina.lng,
    ''' and the name is also passed as INIRead's last argument. Every field is "" until nacti_jazyk
    ''' has run.
    ''' </summary>
    Public lng_10br As String = ""
    Public lng_10sp As String = ""
    Public lng_11sp As String = ""
    Public lng_12sp As String = ""
    Public lng_13sp As String = ""
    Public lng_14sp As String = ""
    Public lng_15sp As String = ""
    Public lng_1br As String = ""
    Public lng_1ff As String = ""
    Public lng_1rsl As String = ""
    Public lng_1sp As String = ""
    Public lng_1st As String = ""
    Public lng_1ststart As String = ""
    Public lng_2br As String = ""
    Public lng_2ff As String = ""
    Public lng_2nd As String = ""
    Public lng_2rsl As String = ""
    Public lng_2sp As String = ""
    Public lng_3br As String = ""
    Public lng_3ff As String = ""
    Public lng_3rsl As String = ""
    Public lng_3sp As String = ""
    Public lng_4br As String = ""
    Public lng_4rsl As String = ""
    Public lng_4sp As String = ""
    Public lng_5br As String = ""
    Public lng_5sp As String = ""
    Public lng_6br As String = ""
    Public lng_6sp As String = ""
    Public lng_7br As String = ""
    Public lng_7sp As String = ""
    Public lng_8br As String = ""
    Public lng_8sp As String = ""
    Public lng_9br As String = ""
    Public lng_9sp As String = ""
    Public lng_actualsorglist As String = ""
    Public lng_age As String = ""
    Public lng_agecatjun As String = ""
    Public lng_agecatpup As String = ""
    Public lng_agecatsen As String = ""
    Public lng_aircrname As String = ""
    Public lng_allreadyexist As String = ""
    Public lng_autosave As String = ""
    Public lng_backup As String = ""
    Public lng_baseposs As String = ""
    Public lng_baseresults As String = ""
    Public lng_basicrounds As String = ""
    Public lng_batt As String = ""
    Public lng_blank As String = ""
    Public lng_breakresults As String = ""
    Public lng_cannotempty As String = ""
    Public lng_cannotsavehere As String = ""
    Public lng_category As String = ""
    Public lng_categoryeditor As String = ""
    Public lng_checkit As String = ""
    Public lng_checklic As String = ""
    Public lng_club As String = ""
    Public lng_cmpltres As String = ""
    Public lng_color As String = ""
    Public lng_complete As String = ""
    Public lng_completeres As String = ""
    Public lng_compname As String = ""
    Public lng_copytoo As String = ""
    Public lng_countlike As String = ""
    Public lng_country As String = ""
    Public lng_createcon As String = ""
    Public lng_createcopy As String = ""
    Public lng_createfromex As String = ""
    Public lng_createfromint As String = ""
    Public lng_createnewuser As String = ""
    Public lng_def As String = ""
    Public lng_del As String = ""
    Public lng_delbest As String = ""
    Public lng_delusr As String = ""
    Public lng_delworst As String = ""
    Public lng_desc As String = ""
    Public lng_donate As String = ""
    Public lng_donateformtext As String = ""
    Public lng_donateh1 As String = ""
    Public lng_done As String = ""
    Public lng_dontusetimeorg As String = ""
    Public lng_doyoudelete As String = ""
    Public lng_ds1 As String = ""
    Public lng_ds10 As String = ""
    Public lng_ds11 As String = ""
    Public lng_ds12 As String = ""
    Public lng_ds13 As String = ""
    Public lng_ds14 As String = ""
    Public lng_ds2 As String = ""
    Public lng_ds3 As String = ""
    Public lng_ds4 As String = ""
    Public lng_ds5 As String = ""
    Public lng_ds6 As String = ""
    Public lng_ds7 As String = ""
    Public lng_ds8 As String = ""
    Public lng_ds9 As String = ""
    Public lng_duratiobasic As String = ""
    Public lng_durationfinal As String = ""
    Public lng_eatpause As String = ""
    Public lng_email As String = ""
    Public lng_emailsender_send As String = ""
    Public lng_faicountfrom0 As String = ""
    Public lng_faicountfromheight As String = ""
    Public lng_faiheightsetings As String = ""
    Public lng_fcontestbos As String = ""
    Public lng_fcontestcadress As String = ""
    Public lng_fcontestcategory As String = ""
    Public lng_fcontestcemail As String = ""
    Public lng_fcontestclub As String = ""
    Public lng_fcontestcname As String = ""
    Public lng_fcontestctel As String = ""
    Public lng_fcontestdate As String = ""
    Public lng_fcontestjury As String = ""
    Public lng_fcontestnumber As String = ""
    Public lng_fcontestorg As String = ""
    Public lng_fcontestplace As String = ""
    Public lng_fcontestweather As String = ""
    Public lng_ffly As String = ""
    Public lng_filldecs As String = ""
    Public lng_finalbonus As String = ""
    Public lng_finalrounds As String = ""
    Public lng_freq As String = ""
    Public lng_frstlast As String = ""
    Public lng_fulltimers As String = ""
    Public lng_greenfrom As String = ""
    Public lng_grpatt As String = ""
    Public lng_html1 As String = ""
    Public lng_html10 As String = ""
    Public lng_html12 As String = ""
    Public lng_html13 As String = ""
    Public lng_html2 As String = ""
    Public lng_html3 As String = ""
    Public lng_ident As String = ""
    Public lng_incase1 As String = ""
    Public lng_ingrp As String = ""
    Public lng_junshrt As String = ""
    Public lng_landpointsinfo As String = ""
    Public lng_last10sec As String = ""
    Public lng_lfname As String = ""
    Public lng_lic As String = ""
    Public lng_loadcontests As String = ""
    Public lng_maxwritabletimebasic As String = ""
    Public lng_membersno As String = ""
    Public lng_membersnocase As String = ""
    Public lng_membersyes As String = ""
    Public lng_motor As String = ""
    Public lng_mp3 As String = ""
    Public lng_mp3base As String = ""
    Public lng_mp3final As String = ""
    Public lng_myuserlist As String = ""
    Public lng_namecon As String = ""
    Public lng_new_concreate As String = ""
    Public lng_new_insert As String = ""
    Public lng_newcontest As String = ""
    Public lng_newusr As String = ""
    Public lng_niceresults As String = ""
    Public lng_no As String = ""
    Public lng_nocase As String = ""
    Public lng_nochange As String = ""
    Public lng_nodef As String = ""
    Public lng_nofinal As String = ""
    Public lng_noselect As String = ""
    Public lng_nothing As String = ""
    Public lng_notrozl As String = ""
    Public lng_offheight As String = ""
    Public lng_onemustbe As String = ""
    Public lng_openfile As String = ""
    Public lng_orangefrom As String = ""
    Public lng_others As String = ""
    Public lng_pauseround As String = ""
    Public lng_penalisationall As String = ""
    Public lng_penalisationclearall As String = ""
    Public lng_penalisationclearland As String = ""
    Public lng_penalisationcleartime As String = ""
    Public lng_penalisationfrom As String = ""
    Public lng_penalisationlan As String = ""
    Public lng_penalisationsec As String = ""
    Public lng_penalisationtime As String = ""
    Public lng_penalisationto As String = ""
    Public lng_pointdown As String = ""
    Public lng_pointsandrecount As String = ""
    Public lng_pointsper As String = ""
    Public lng_pointup As String = ""
    Public lng_poss As String = ""
    Public lng_preparationtime As String = ""
    Public lng_printonlypoints As String = ""
    Public lng_printonprinters As String = ""
    Public lng_prntallingrp As String = ""
    Public lng_prntgrpres As String = ""
    Public lng_progress As String = ""
    Public lng_realyrewrite As String = ""
    Public lng_recall1000 As String = ""
    Public lng_recoun As String = ""
    Public lng_redfrom As String = ""
    Public lng_remove As String = ""
    Public lng_removeall As String = ""
    Public lng_resbyage As String = ""
    Public lng_reversetime As String = ""
    Public lng_rmresall As String = ""
    Public lng_rndgrppause As String = ""
    Public lng_rotationmatrix As String = ""
    Public lng_rotmat1uhl As String = ""
    Public lng_rotmat2rndm As String = ""
    Public lng_rotmat3hor As String = ""
    Public lng_rotmat4vert As String = ""
    Public lng_rotmat5hormove As String = ""
    Public lng_rotmat6vertmove As String = ""
    Public lng_rotmat7intel As String = ""
    Public lng_rotta As String = ""
    Public lng_round As String = ""
    Public lng_roundres As String = ""
    Public lng_rounds As String = ""
    Public lng_save As String = ""
    Public lng_saveandclose As String = ""
    Public lng_saveas As String = ""
    Public lng_saveintopc As String = ""
    Public lng_savelandpoints As String = ""
    Public lng_savetohtml As String = ""
    Public lng_sec As String = ""
    Public lng_select As String = ""
    Public lng_selectall As String = ""
    Public lng_site As String = ""
    Public lng_source As String = ""
    Public lng_thaks As String = ""
    Public lng_timerules As String = ""
    Public lng_timeuse As String = ""
    Public lng_used As String = ""
    Public lng_userlistlocal As String = ""
    Public lng_usetimeorg As String = ""
    Public lng_usr As String = ""
    Public lng_usrlist As String = ""
    Public lng_weight As String = ""
    Public lng_wspan As String = ""
    Public lng_yes As String = ""

    ''' <summary>Fills every lng_ text and the sheet texts from the language file beside the program.</summary>
    Private Sub nacti_jazyk()
        ' The language file is always cestina.lng in the program folder; nothing here picks
        ' another.
        Dim soubor As String = startuppath & "cestina.lng"
        ' Reflection over this form's public instance fields, so a new public lng_ String field is
        ' filled with no further code, while a Private or Friend one stays "".
        For Each pole As FieldInfo In Me.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
            ' Example: lng_yes and footer2 pass the filter, but startuppath and loader_loaddir
            ' have none of the prefixes and keep their values.
            If pole.FieldType Is GetType(String) AndAlso (pole.Name.StartsWith("lng_") OrElse pole.Name.StartsWith("header") OrElse pole.Name.StartsWith("footer") OrElse pole.Name.StartsWith("system_")) Then
                ' The value goes into this instance. Other windows read it as loader.lng_..., so
                ' they see new texts only after this has run, which is why reload calls it again.
                pole.SetValue(Me, INIAccess.INIRead(soubor, "lng", pole.Name, pole.Name))
            End If
        Next
        ' Only this window's caption and Label1 are set from the texts here.
        Text = lng_loadcontests
        Label1.Text = lng_source
    End Sub

    ''' <summary>
    ''' Order matters: culture first, then the folders, then txtDir. nacti_souteze enumerates
    ''' txtDir.Text, and GetFiles on a missing folder throws.
    ''' </summary>
    Private Sub loader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applies to the UI thread only. With this culture, numbers are formatted and parsed with
        ' a decimal comma, so "2,5" is two and a half.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("cs-CZ")
        ' Changes the culture object that was just created and assigned, and that object can be
        ' written to.
        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = ","
        ' CreateDirectory does nothing when the folder exists, so these calls run on every start.
        ' souteze holds the contest files, and tisk sits beside it one level above the program
        ' folder.
        Directory.CreateDirectory(startuppath & "..\souteze")
        Directory.CreateDirectory(startuppath & "..\tisk")
        txtDir.Text = startuppath & "..\souteze"
        nacti_jazyk()
        nacti_souteze()
        ' Feedback written in the About window while offline goes now; if it fails it stays queued.
        Try
            ' The empty Catch drops any exception from the send, so the window still finishes
            ' loading.
            about.checkandsend(True)
        Catch
        End Try
    End Sub

    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        ' The About window shows the loader again when it closes.
        about.Show()
        ' Hide, not Close, so this instance and the texts in its fields stay available to the
        ' other windows.
        Me.Hide()
    End Sub

    ''' <summary>Whether the mail server from mailer.ini takes a connection now (2 s at most).</summary>
    Public Function InternetConnectionAvailable() As Boolean
        ' Any exception ends in the Catch and gives False, such as a port text that CInt cannot
        ' convert or a refused connection surfacing through Wait.
        Try
            Using spojeni As New System.Net.Sockets.TcpClient
                ' Wait(2000) returns False if the connect has not finished within 2 seconds, so an
                ' unreachable server costs at most that long. A connect done in 300 ms gives True
                ' only if Connected is also True.
                Return spojeni.ConnectAsync(mailer.nastaveni("server"), CInt(mailer.nastaveni("port"))).Wait(2000) AndAlso spojeni.Connected
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists the contests: one item "file name - description" for each desc element of each
    ''' contest file, in the order nova_soutez lists the descriptions.
    ''' </summary>
    Public Sub nacti_souteze()
        ' Cleared first, so reload and later calls rebuild the list instead of appending
        ' duplicates.
        lstFiles.Items.Clear()
        ' Only *.xml files directly in the folder are read. A file that is not well-formed XML
        ' makes Load throw, nothing here catches it, and the list keeps the items added before
        ' that file.
        For Each fInfo As FileInfo In New DirectoryInfo(txtDir.Text).GetFiles("*.xml")
            Dim xml As New XmlDocument
            xml.Load(fInfo.FullName)
            ' desc elements are found at any depth. A file without one gets no item and cannot be
            ' opened from this list, and a file with two gets two items that open the same file.
            For Each popis As XmlNode In xml.GetElementsByTagName("desc")
                ' Example: Pohar_Brno_soutez.xml with desc " Pohár Brno " gives the item
                ' "Pohar_Brno_soutez - Pohár Brno".
                lstFiles.Items.Add(Path.GetFileNameWithoutExtension(fInfo.Name) & " - " & popis.InnerText.Trim)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Opens the selected contest ("file name - description") in the contest window and hides this
    ''' one; closing the contest window shows it again.
    ''' </summary>
    Private Sub btnotevrit_Click(sender As Object, e As EventArgs) Handles btnotevrit.Click
        ' With nothing selected, the button does nothing.
        If lstFiles.SelectedIndex < 0 Then Exit Sub
        Dim polozka As String = lstFiles.SelectedItem.ToString
        ' Cut at the first " - ", so a description may contain " - " but a file name must not: "a
        ' - b - Cup" yields "a", and "Pohar_Brno_soutez - Pohár Brno" yields "Pohar_Brno_soutez".
        loader_soutezname = polozka.Substring(0, polozka.IndexOf(" - "))
        loader_loaddir = txtDir.Text
        ' Both fields above are set before core.Show, so they are in place when the contest window
        ' opens.
        core.Show()
        Hide()
    End Sub

    ''' <summary>
    ''' New contest and pilot register: nova_soutez reads its mode from Label3. This window hides
    ''' while it is open; closing it shows this one again.
    ''' </summary>
    Private Sub btnnova_Click(sender As Object, e As EventArgs) Handles btnnova.Click, btnseznam.Click
        ' Any sender other than btnnova gives "seznam"; the only other button wired here is
        ' btnseznam.
        Label3.Text = If(sender Is btnnova, "nova", "seznam")
        nova_soutez.Show()
        Hide()
    End Sub

    ''' <summary>After the About window: the texts again and the contest list anew.</summary>
    Public Sub reload()
        ' Rereading cestina.lng picks up changes made to it while the program runs, and the list
        ' is rebuilt from txtDir.
        nacti_jazyk()
        nacti_souteze()
    End Sub

    ''' <summary>
    ''' True shows the busy window on a thread of its own while the caller keeps this thread busy;
    ''' False closes that same window. The window is made before the thread starts, so a False that
    ''' comes at once still reaches it.
    ''' </summary>
    Public Sub thread_pracuji(ByVal zobrazit As Boolean)
        If zobrazit Then
            ' A new window for every True; the previous reference is dropped.
            Dim okno As New pracuji
            pracuji_okno = okno
            ' The lambda captures the local okno, not the field, so the thread keeps the window
            ' made in this call even if pracuji_okno changes later.
            pracuji_vlakno = New System.Threading.Thread(Sub() okno.pocitam())
            ' Windows Forms windows need a single-threaded apartment, and the apartment state can
            ' only be set before Start.
            pracuji_vlakno.SetApartmentState(System.Threading.ApartmentState.STA)
            ' A background thread does not keep the process running after the last foreground
            ' thread ends.
            pracuji_vlakno.IsBackground = True
            pracuji_vlakno.Start()
        ElseIf pracuji_okno IsNot Nothing Then
            ' Clearing pracujici is the only signal to the window, and Join then blocks this
            ' thread until okno.pocitam returns. A False with no earlier True does nothing, and a
            ' repeated False joins the finished thread, which returns at once.
            pracuji_okno.pracujici = False
            ' The window is gone before the caller goes on: under a message box it would stay.
            pracuji_vlakno.Join()
        End If
    End Sub

End Class
