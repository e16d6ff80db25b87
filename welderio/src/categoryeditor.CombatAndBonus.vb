Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    Private Sub combatpen6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combatpen6.SelectedIndexChanged
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Leaves GroupBox3 as the only one of these three panels that is visible.
        GroupBox2.Visible = False
        GroupBox3.Visible = True
        GroupBox10.Visible = False
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim k
        ' The current value is the default, so OK keeps it unchanged; Cancel returns an empty
        ' string and keeps the stored bonus points.
        k = InputBox("bonuspoints ? sepparated by comma ;", "bonus points", bonuspoints)
        If k <> "" Then bonuspoints = k
    End Sub

    Private Sub cat5_CheckedChanged(sender As Object, e As EventArgs) Handles cat5.CheckedChanged
    End Sub

    Private Sub cat1_CheckedChanged(sender As Object, e As EventArgs) Handles cat1.CheckedChanged

    End Sub
End Class
