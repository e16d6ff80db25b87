''' <summary>
''' Shows a window that keeps repainting in a blocking loop until other code sets pracujici to
''' False, then closes it. Holding the left button on either picture box or the label drags the
''' window, and on load the window takes the size of PictureBox2.
''' </summary>
Public Class pracuji
    Public pracujici As Boolean = True
    Public Sub pocitam()
        Try
            Me.Show()
            ' Runs on the caller's thread. DoEvents every 100 ms keeps events flowing, so a
            ' handler can clear pracujici, which is the only way out.
            While pracujici
                Me.Refresh()
                Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private IsDraggingForm As Boolean = False
    Private MousePos As Point = New Point(0, 0)

    Private Sub pracuji_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown, PictureBox2.MouseDown, Label1.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        IsDraggingForm = True
        ' Press point relative to the clicked control, kept as the drag anchor.
        MousePos = e.Location
    End Sub

    Private Sub pracuji_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp, PictureBox2.MouseUp, Label1.MouseUp
        ' Set IsDraggingForm to false, so the form 
        ' won't be dragged until another MouseDown 
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        IsDraggingForm = False
    End Sub

    Private Sub pracuji_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove, PictureBox2.MouseMove, Label1.MouseMove
        If IsDraggingForm Then
            ' Pressed at (10,5), now at (14,9): the window shifts by (4,4).
            Me.Location = New Point(Me.Location + (e.Location - MousePos))
        End If
    End Sub

    Private Sub pracuji_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = PictureBox2.Width
        Me.Height = PictureBox2.Height
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
