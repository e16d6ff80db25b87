''' <summary>
''' Form whose four buttons hand their work to core: two print or save the group result, and two
''' print or save all results. The form keeps no state of its own. On load it sets two button
''' captions from loader.
''' </summary>
Public Class Tiskovy_formular_10

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        core.button_print_group_result()
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        core.button_save_group_result()
    End Sub
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        core.Button_print_all_result()
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        core.Button_save_all_result()
    End Sub

    Private Sub Tiskovy_formular_10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the two print buttons get captions from loader here; Button52 and Button53 keep the
        ' text they already have.
        Button32.Text = loader.lng_prntgrpres
        Button48.Text = loader.lng_prntallingrp
    End Sub
End Class
