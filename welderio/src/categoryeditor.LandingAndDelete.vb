' Lets the user preview a rule and delete a category. The rule text in RichTextBox1 has its
' system_ placeholders filled from loader and is listed in ListBox1, one item per
' semicolon-separated part. Deleting removes the selected category's section from two INI files
' and blanks its position entry.
Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    Private Sub pristanicheck()

        ListBox1.Items.Clear()

        Dim dataline As String
        dataline = RichTextBox1.Text
        ' Replace is case-sensitive, so only exact lowercase tokens are substituted. For example,
        ' "a;system_cuts" with system_cuts "3" lists "a" and "3".
        dataline = Replace(dataline, "system_points", loader.system_points)
        dataline = Replace(dataline, "system_distance", loader.system_distance)
        dataline = Replace(dataline, "system_cuts", loader.system_cuts)

        ' Text with no semicolon gives one item, and empty text gives one empty item.
        Dim tableseparator() As String = Split(dataline, ";")
        For i As Integer = 0 To tableseparator.Count - 1
            ListBox1.Items.Add(tableseparator(i))
        Next

    End Sub

#Region "Buttons"

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        INIAccess.INIDelete(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", vybranakat.Text)
        ' This stores an empty value under the position key rather than removing the key.
        INIAccess.INIWrite(loader.startuppath + loader.fileseparator + "definice_pravidel.ini", "categoryeditor", vybranapos.Text, "")
        INIAccess.INIDelete(loader.startuppath + loader.fileseparator + "default_data.ini", vybranakat.Text)

        ' firstload runs only after all three INI edits are done.
        firstload()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        pristanicheck()

    End Sub

#End Region

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

End Class
