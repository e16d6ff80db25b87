''' <summary>
''' Shows a large clock window that, on each of its own timer ticks, copies the text and colour of
''' one of two labels on the core form, picked by core.kdemabezetcas, and resizes its font to a
''' quarter of the window height.
''' </summary>
Public Class velke_hodiny

    Dim hodinovy As Font
    Dim size As Single
    
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Stopping the timer first means no further tick copies from core while closing.
        Timer1.Enabled = False
        Me.Close()
    End Sub
    Private Sub velke_hodiny_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Enabled = True ' zapsane kvuli spravne velikosti textu
        ' This local shadows the size field, so only the font gets the value; a 200-pixel-high
        ' window gives a 50-point font.
        Dim size As Single = Me.Height / 4
        Me.Text = loader.lng_fulltimers
        hodinovy = New Font("Microsoft Sans Serif", size, FontStyle.Regular)
        Me.hodiny.Font = hodinovy
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' While neither core timer is enabled, nothing is copied and the last shown time stays.
        If core.Timer1.Enabled = True Or core.Timer2.Enabled = True Then
            If core.kdemabezetcas = "finale" Then
                Me.hodiny.Text = core.Label17.Text : Me.hodiny.ForeColor = core.Label17.ForeColor
            End If
            If core.kdemabezetcas = "zakladni" Then
                Me.hodiny.Text = core.Label979.Text : Me.hodiny.ForeColor = core.Label979.ForeColor
            End If
        End If
    End Sub

    Private Sub velke_hodiny_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        size = Me.Height / 4
        Dim predchozi As Font = hodinovy
        hodinovy = New Font("Microsoft Sans Serif", size, FontStyle.Regular)
        Me.hodiny.Font = hodinovy
        ' The old font is disposed only after the label holds the new one; it is Nothing if no
        ' font was created yet.
        If predchozi IsNot Nothing Then predchozi.Dispose()

    End Sub

    Private Sub hodiny_Click(sender As Object, e As EventArgs) Handles hodiny.Click

    End Sub
End Class
