' Keeps four category options mutually exclusive and switches the form between two panels. Each
' option's click handler clears the other three when the clicked option ends up checked, so at
' most one option stays selected. Clicking an option to uncheck it changes nothing else, so having
' none selected is possible. Two buttons swap which of two group boxes is shown.
Partial Public Class categoryeditor
    Inherits System.Windows.Forms.Form

    Private Sub useheight_Click(sender As Object, e As EventArgs) Handles useheight.Click
        ' Example: with useALES checked, clicking useheight checks it and clears useALES,
        ' useaircombat and useaircombatww1; clicking useheight again only unchecks it.
        If useheight.Checked = True Then
            useaircombat.Checked = False
            useALES.Checked = False
            useaircombatww1.Checked = False
        End If
    End Sub

    Private Sub useaircombat_Click(sender As Object, e As EventArgs) Handles useaircombat.Click
        If useaircombat.Checked = True Then
            useheight.Checked = False
            useALES.Checked = False
            useaircombatww1.Checked = False
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' After either button is clicked, exactly one of GroupBox2 and GroupBox3 is visible.
        GroupBox2.Visible = True
        GroupBox3.Visible = False
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        GroupBox2.Visible = False
        GroupBox3.Visible = True
    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub useALES_Click(sender As Object, e As EventArgs) Handles useALES.Click
        If useALES.Checked = True Then
            useheight.Checked = False
            useaircombat.Checked = False
            useaircombatww1.Checked = False
        End If
    End Sub

    Private Sub useaircombatww1_Click(sender As Object, e As EventArgs) Handles useaircombatww1.Click
        ' This follows the same exclusion rule as the other three handlers; the order in which the
        ' others are cleared does not matter.
        If useaircombatww1.Checked = True Then
            useaircombat.Checked = False
            useALES.Checked = False
            useheight.Checked = False
        End If

    End Sub

    Private Sub useaircombatww1_CheckedChanged(sender As Object, e As EventArgs) Handles useaircombatww1.CheckedChanged

    End Sub
End Class
