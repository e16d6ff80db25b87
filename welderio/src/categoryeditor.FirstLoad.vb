' Prepares the category editor form for use. Twenty category text boxes are filled from the
' categoryeditor section of definice_pravidel.ini, and two group boxes are stacked at the same
' spot. Every rule combo box is cleared and refilled with localized strings from loader, and four
' sound combo boxes list the .mp3 file names found under the sounds folder. Because each list is
' cleared before it is filled, firstload can run again without duplicating items. Button1_Click
' and Button2_Click only flip which of the two stacked group boxes is visible.
Imports System.IO
Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ini path is built from loader.startuppath and loader.fileseparator, so the file is
    ''' looked for in that folder, not in the current directory.
    ''' </summary>
    Private Sub firstload()
        ' Keys cat1 to cat20 map one-to-one onto text boxes of the same names, so adding a
        ' category needs both a new control and a new line here.
        cat1.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat1", "")
        cat2.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat2", "")
        cat3.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat3", "")
        cat4.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat4", "")
        cat5.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat5", "")
        cat6.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat6", "")
        cat7.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat7", "")
        cat8.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat8", "")
        cat9.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat9", "")
        cat10.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat10", "")
        cat11.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat11", "")
        cat12.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat12", "")
        cat13.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat13", "")
        cat14.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat14", "")
        cat15.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat15", "")
        cat16.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat16", "")
        cat17.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat17", "")
        cat18.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat18", "")
        cat19.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat19", "")
        cat20.Text = INIAccess.INIRead(loader.startuppath & loader.fileseparator & "definice_pravidel.ini", "categoryeditor", "cat20", "")
        ' Both group boxes are placed at (181, 13), so they overlap exactly and visibility alone
        ' decides which one is seen; GroupBox2 is the one shown first.
        GroupBox2.Left = 181
        GroupBox2.Top = 13
        GroupBox3.Left = 181
        GroupBox3.Top = 13
        GroupBox3.Visible = False
        GroupBox2.Visible = True
        ' Every list below is filled in a fixed order, so a selected index carries the meaning of
        ' its entry; here index 0 is lng_no and index 1 is lng_yes.
        usemp3.Items.Clear()
        usemp3.Items.Add(loader.lng_no)
        usemp3.Items.Add(loader.lng_yes)
        casovenastaveni.Items.Clear()
        casovenastaveni.Items.Add(loader.lng_usetimeorg)
        casovenastaveni.Items.Add(loader.lng_dontusetimeorg)
        ' Fifteen entries, lng_1sp to lng_15sp, so index i stands for entry i+1; for example,
        ' index 4 is lng_5sp.
        volbastartovistzakl.Items.Clear()
        volbastartovistzakl.Items.Add(loader.lng_1sp)
        volbastartovistzakl.Items.Add(loader.lng_2sp)
        volbastartovistzakl.Items.Add(loader.lng_3sp)
        volbastartovistzakl.Items.Add(loader.lng_4sp)
        volbastartovistzakl.Items.Add(loader.lng_5sp)
        volbastartovistzakl.Items.Add(loader.lng_6sp)
        volbastartovistzakl.Items.Add(loader.lng_7sp)
        volbastartovistzakl.Items.Add(loader.lng_8sp)
        volbastartovistzakl.Items.Add(loader.lng_9sp)
        volbastartovistzakl.Items.Add(loader.lng_10sp)
        volbastartovistzakl.Items.Add(loader.lng_11sp)
        volbastartovistzakl.Items.Add(loader.lng_12sp)
        volbastartovistzakl.Items.Add(loader.lng_13sp)
        volbastartovistzakl.Items.Add(loader.lng_14sp)
        volbastartovistzakl.Items.Add(loader.lng_15sp)

        ' The same fifteen entries in the same order as volbastartovistzakl, so the two boxes
        ' share one index meaning.
        volbastartovistfinale.Items.Clear()
        volbastartovistfinale.Items.Add(loader.lng_1sp)
        volbastartovistfinale.Items.Add(loader.lng_2sp)
        volbastartovistfinale.Items.Add(loader.lng_3sp)
        volbastartovistfinale.Items.Add(loader.lng_4sp)
        volbastartovistfinale.Items.Add(loader.lng_5sp)
        volbastartovistfinale.Items.Add(loader.lng_6sp)
        volbastartovistfinale.Items.Add(loader.lng_7sp)
        volbastartovistfinale.Items.Add(loader.lng_8sp)
        volbastartovistfinale.Items.Add(loader.lng_9sp)
        volbastartovistfinale.Items.Add(loader.lng_10sp)
        volbastartovistfinale.Items.Add(loader.lng_11sp)
        volbastartovistfinale.Items.Add(loader.lng_12sp)
        volbastartovistfinale.Items.Add(loader.lng_13sp)
        volbastartovistfinale.Items.Add(loader.lng_14sp)
        volbastartovistfinale.Items.Add(loader.lng_15sp)

        ' Ten entries at indices 0 to 9, holding lng_1br to lng_10br; for example, index 2 is
        ' lng_3br.
        volbakol.Items.Clear()
        volbakol.Items.Add(loader.lng_1br)
        volbakol.Items.Add(loader.lng_2br)
        volbakol.Items.Add(loader.lng_3br)
        volbakol.Items.Add(loader.lng_4br)
        volbakol.Items.Add(loader.lng_5br)
        volbakol.Items.Add(loader.lng_6br)
        volbakol.Items.Add(loader.lng_7br)
        volbakol.Items.Add(loader.lng_8br)
        volbakol.Items.Add(loader.lng_9br)
        volbakol.Items.Add(loader.lng_10br)

        ' Index 0 is lng_nothing, so each lng_Nrsl entry sits at index N; for example, index 3 is
        ' lng_3rsl.
        volbasmazatpoorvzakl.Items.Clear()
        volbasmazatpoorvzakl.Items.Add(loader.lng_nothing)
        volbasmazatpoorvzakl.Items.Add(loader.lng_1rsl)
        volbasmazatpoorvzakl.Items.Add(loader.lng_2rsl)
        volbasmazatpoorvzakl.Items.Add(loader.lng_3rsl)
        volbasmazatpoorvzakl.Items.Add(loader.lng_4rsl)

        volbasmazatgoodvzakl.Items.Clear()
        volbasmazatgoodvzakl.Items.Add(loader.lng_nothing)
        volbasmazatgoodvzakl.Items.Add(loader.lng_1rsl)
        volbasmazatgoodvzakl.Items.Add(loader.lng_2rsl)
        volbasmazatgoodvzakl.Items.Add(loader.lng_3rsl)
        volbasmazatgoodvzakl.Items.Add(loader.lng_4rsl)

        ' The final variants offer only lng_nothing at index 0 and lng_1rsl at index 1, so a saved
        ' index above 1 has no entry here.
        volbasmazatpoorvfin.Items.Clear()
        volbasmazatpoorvfin.Items.Add(loader.lng_nothing)
        volbasmazatpoorvfin.Items.Add(loader.lng_1rsl)

        volbasmazatgoodvfin.Items.Clear()
        volbasmazatgoodvfin.Items.Add(loader.lng_nothing)
        volbasmazatgoodvfin.Items.Add(loader.lng_1rsl)

        ' The order here is yes then no, the reverse of usemp3 and ComboBox_pricitatpremie, so
        ' index 0 means yes in this box.
        ComboBox_prepocitavatna1000.Items.Clear()
        ComboBox_prepocitavatna1000.Items.Add(loader.lng_yes)
        ComboBox_prepocitavatna1000.Items.Add(loader.lng_no)

        ' Index 0 is lng_nofinal, and indices 1 to 3 carry lng_1ff to lng_3ff, so the index equals
        ' the number in the key.
        volbafinale.Items.Clear()
        volbafinale.Items.Add(loader.lng_nofinal)
        volbafinale.Items.Add(loader.lng_1ff)
        volbafinale.Items.Add(loader.lng_2ff)
        volbafinale.Items.Add(loader.lng_3ff)

        ' Eight entries. lng_rotmat1uhl to lng_rotmat6vertmove sit at indices 0 to 5, lng_nochange
        ' at 6 and lng_rotmat7intel at 7. The index therefore matches the rotmat number minus one
        ' only up to index 5.
        styllosovani.Items.Clear()
        styllosovani.Items.Add(loader.lng_rotmat1uhl)
        styllosovani.Items.Add(loader.lng_rotmat2rndm)
        styllosovani.Items.Add(loader.lng_rotmat3hor)
        styllosovani.Items.Add(loader.lng_rotmat4vert)
        styllosovani.Items.Add(loader.lng_rotmat5hormove)
        styllosovani.Items.Add(loader.lng_rotmat6vertmove)
        styllosovani.Items.Add(loader.lng_nochange)
        styllosovani.Items.Add(loader.lng_rotmat7intel)

        prvniposlednibox.Items.Clear()
        prvniposlednibox.Items.Add(loader.lng_nodef)
        prvniposlednibox.Items.Add(loader.lng_def)

        ' Three entries: index 0 is lng_nocase, 1 is lng_membersyes and 2 is lng_membersno.
        skupinovevztahy.Items.Clear()
        skupinovevztahy.Items.Add(loader.lng_nocase)
        skupinovevztahy.Items.Add(loader.lng_membersyes)
        skupinovevztahy.Items.Add(loader.lng_membersno)

        ' Index 0 is lng_membersnocase, and lng_ds1 to lng_ds14 follow at indices 1 to 14, so
        ' index N is lng_dsN.
        ComboBox_shodabodu1.Items.Clear()
        ComboBox_shodabodu1.Items.Add(loader.lng_membersnocase)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds1)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds2)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds3)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds4)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds5)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds6)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds7)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds8)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds9)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds10)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds11)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds12)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds13)
        ComboBox_shodabodu1.Items.Add(loader.lng_ds14)

        ' The same fifteen entries as ComboBox_shodabodu1, in the same order.
        ComboBox_shodabodu2.Items.Clear()
        ComboBox_shodabodu2.Items.Add(loader.lng_membersnocase)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds1)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds2)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds3)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds4)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds5)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds6)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds7)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds8)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds9)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds10)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds11)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds12)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds13)
        ComboBox_shodabodu2.Items.Add(loader.lng_ds14)

        ComboBox_pricitatpremie.Items.Clear()
        ComboBox_pricitatpremie.Items.Add(loader.lng_no)
        ComboBox_pricitatpremie.Items.Add(loader.lng_yes)

        ' The four sound lists are emptied here and filled below from the folders, again so that a
        ' repeated call does not duplicate names.
        ComboBox_mp3_1.Items.Clear()
        ComboBox_mp3_2.Items.Clear()
        ComboBox_mp3_3.Items.Clear()
        ComboBox_mp3_4.Items.Clear()

        ' GetFiles matches this pattern against file names in the given folder only, not in
        ' subfolders. Only each file's Name, without its folder, goes into the lists.
        Dim searchpattern As String = "*.mp3"
        ' The sounds folders shipped beside the program, wherever it was started from. If a folder
        ' is missing, GetFiles throws DirectoryNotFoundException and the rest of this method does
        ' not run.
        Dim dirinfo_main As New IO.DirectoryInfo(loader.startuppath & loader.fileseparator & "sounds")
        Dim fileinfos_main As IO.FileInfo() = dirinfo_main.GetFiles(searchpattern)
        Dim fileinfo_main As IO.FileInfo

        Dim dirinfo_last10sec As IO.DirectoryInfo
        Dim fileinfo_last10sec As IO.FileInfo

        Dim dirinfo_preparationtime As IO.DirectoryInfo

        ' The main sounds folder feeds both ComboBox_mp3_1 and ComboBox_mp3_2, so the two boxes
        ' offer the same names in the same order.
        For Each fileinfo_main In fileinfos_main
            ComboBox_mp3_1.Items.Add(fileinfo_main.Name)
            ComboBox_mp3_2.Items.Add(fileinfo_main.Name)
        Next

        dirinfo_last10sec = New IO.DirectoryInfo(loader.startuppath & loader.fileseparator & "sounds" & loader.fileseparator & "last10sec")
        ' The array variable is reused for each folder, and each assignment replaces the previous
        ' folder's file list.
        fileinfos_main = dirinfo_last10sec.GetFiles(searchpattern)

        ' The last10sec subfolder feeds only ComboBox_mp3_3.
        For Each fileinfo_last10sec In fileinfos_main
            ComboBox_mp3_3.Items.Add(fileinfo_last10sec.Name)
        Next

        ' The preparationtime subfolder feeds only ComboBox_mp3_4, through the same missing-folder
        ' behaviour as the other folders.
        dirinfo_preparationtime = New IO.DirectoryInfo(loader.startuppath & loader.fileseparator & "sounds" & loader.fileseparator & "preparationtime")
        fileinfos_main = dirinfo_preparationtime.GetFiles(searchpattern)

        For Each fileinfo_preparationtime As IO.FileInfo In fileinfos_main
            ComboBox_mp3_4.Items.Add(fileinfo_preparationtime.Name)
        Next

        ' Two entries: index 0 is lng_faicountfrom0 and index 1 is lng_faicountfromheight.
        fxj_pocitatdlestylu.Items.Clear()
        fxj_pocitatdlestylu.Items.Add(loader.lng_faicountfrom0)
        fxj_pocitatdlestylu.Items.Add(loader.lng_faicountfromheight)

        ' Yes comes before no here as well, the same order as ComboBox_prepocitavatna1000.
        ComboBox_prepna1000celkove.Items.Clear()
        ComboBox_prepna1000celkove.Items.Add(loader.lng_yes)
        ComboBox_prepna1000celkove.Items.Add(loader.lng_no)
    End Sub
    ''' <summary>
    ''' Returns to GroupBox2, the box firstload shows at start. It hides GroupBox3 so that the
    ''' overlapping boxes never show together.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs)

        GroupBox2.Visible = True
        GroupBox3.Visible = False
    End Sub

    ''' <summary>
    ''' Reveals GroupBox3 in the place GroupBox2 held. GroupBox2 must be hidden because both sit at
    ''' (181, 13), and either box could otherwise cover the other.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        GroupBox2.Visible = False
        GroupBox3.Visible = True

    End Sub

End Class
