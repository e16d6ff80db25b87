''' <summary>
''' Loads and saves the preparation-clock settings in an INI file under core.path_save, named from
''' loader.loader_soutezname with a "_data.ini" suffix, in its "base" section, and copies them into
''' shared fields on core. On load the form fills six minute and second inputs and four option
''' groups of three controls each (start, stop, afterw, afterp) from that file. The Button2 handler
''' writes the same keys back, sets the matching type fields on core and rebuilds three TimeSpan
''' values there. Both handlers use identical key names and codes, so renaming a key or changing a
''' code in one handler without the other stops saved values from being found.
''' </summary>
Public Class clocksetup

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes to the file first and only then updates core, handling one key at a time. Each option
    ''' group writes its key only for a control that is checked. If none in a group is checked, that
    ''' key and its core field keep their old values. If several were checked, the last one in code
    ''' order wins in both places.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The path is rebuilt for every call from core.path_save, loader.fileseparator and
        ' loader.loader_soutezname. Changing any of them between calls would split one save across
        ' different files.
        INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "preplenmin", preplenmin.Value)
        INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "preplensec", preplensec.Value)
        INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstartinmin", prepstartinmin.Value)
        INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstartinsec", prepstartinsec.Value)
        INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstopaftermin", prepstopaftermin.Value)
        INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstopaftersec", prepstopaftersec.Value)
        ' Each choice is stored as the text "1", "2" or "3", and the same number goes to
        ' core.timemachine_starttype. The load handler compares against exactly these strings, so
        ' both sides must use the same codes.
        If start1.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstart", "1")
            core.timemachine_starttype = 1
        End If
        If start2.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstart", "2")
            core.timemachine_starttype = 2
        End If
        If start3.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstart", "3")
            core.timemachine_starttype = 3
        End If
        If stop1.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstop", "1")
            core.timemachine_stoptype = 1
        End If
        If stop2.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstop", "2")
            core.timemachine_stoptype = 2
        End If
        If stop3.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstop", "3")
            core.timemachine_stoptype = 3
        End If
        If afterw1.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterw", "1")
            core.timemachine_afterwtype = 1
        End If
        If afterw2.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterw", "2")
            core.timemachine_afterwtype = 2
        End If
        If afterw3.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterw", "3")
            core.timemachine_afterwtype = 3
        End If
        If afterp1.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterp", "1")
            core.timemachine_afterptype = 1
        End If
        If afterp2.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterp", "2")
            core.timemachine_afterptype = 2
        End If
        If afterp3.Checked = True Then
            INIWrite(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterp", "3")
            core.timemachine_afterptype = 3
        End If
        ' The hours argument is the string "0", which is converted implicitly to zero. TimeSpan
        ' adds minutes and seconds together, so 2 minutes and 30 seconds gives 00:02:30, and 1
        ' minute with 75 seconds gives 00:02:15.
        core.preparationstartin = New TimeSpan(hours:="0", minutes:=Convert.ToInt32(prepstartinmin.Value), seconds:=Convert.ToInt32(prepstartinsec.Value))
        ' This span comes from the preplen inputs, the preparation length, rather than from a
        ' field of its own.
        core.prepartimestopin = New TimeSpan(hours:="0", minutes:=Convert.ToInt32(preplenmin.Value), seconds:=Convert.ToInt32(preplensec.Value))
        ' These three spans are built only here, after every file write, so core keeps its
        ' previous spans until the button is pressed.
        core.prepartimestopafter = New TimeSpan(hours:="0", minutes:=Convert.ToInt32(prepstopaftermin.Value), seconds:=Convert.ToInt32(prepstopaftersec.Value))

    End Sub

    ''' <summary>
    ''' Each comparison rereads the file. A stored code other than "1", "2" or "3" leaves every
    ''' control in that group as the designer set it.
    ''' </summary>
    Private Sub clocksetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The numeric keys pass "0" as the fallback argument, while the option keys below pass
        ' "1". If INIRead returns the fallback for a missing key, a new file shows zero times and
        ' selects the first option of each group.
        preplenmin.Value = INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "preplenmin", "0")
        preplensec.Value = INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "preplensec", "0")
        prepstartinmin.Value = INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstartinmin", "0")
        prepstartinsec.Value = INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstartinsec", "0")
        prepstopaftermin.Value = INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstopaftermin", "0")
        prepstopaftersec.Value = INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstopaftersec", "0")
        ' Only the controls are set here; core.timemachine_starttype and the other type fields
        ' change only when Button2 saves.
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstart", "1") = "1" Then
            start1.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstart", "1") = "2" Then
            start2.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstart", "1") = "3" Then
            start3.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstop", "1") = "1" Then
            stop1.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstop", "1") = "2" Then
            stop2.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "prepstop", "1") = "3" Then
            stop3.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterw", "1") = "1" Then
            afterw1.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterw", "1") = "2" Then
            afterw2.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterw", "1") = "3" Then
            afterw3.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterp", "1") = "1" Then
            afterp1.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterp", "1") = "2" Then
            afterp2.Checked = True
        End If
        If INIRead(core.path_save + loader.fileseparator + loader.loader_soutezname + "_data.ini", "base", "afterp", "1") = "3" Then
            afterp3.Checked = True
        End If
    End Sub

    Private Sub start3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start3.CheckedChanged

    End Sub

    Private Sub stop2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stop2.CheckedChanged

    End Sub
End Class
