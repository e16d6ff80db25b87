''' <summary>
''' Shows a thank-you and donation form with localized texts, a row of star images for rating, and a
''' feedback box, and queues the feedback in reply.txt for mailing. Moving the mouse over a star
''' sets the score and repaints the row until a click freezes the choice; another click releases it.
''' The send button adds the feedback to reply.txt, mails the whole file when a connection is found,
''' then blanks it; checkandsend sends the same file from outside. Closing the form shows and
''' reloads loader.
''' </summary>
Public Class about
    ''' <summary>
    ''' Star images, indexed by the digit at the end of each image's name; filled in about_Load.
    ''' </summary>
    Dim picstars(6) As PictureBox
    ''' <summary>
    ''' True while a clicked rating is frozen; changestars ignores the mouse while it is set.
    ''' </summary>
    Dim storedvalue As Boolean = False

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Call Process.Start("http://www.vendor-site.example/aboutsw/donate")
    End Sub

    Private Sub about_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        loader.Show()
        loader.reload()
    End Sub

    Private Sub about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = loader.lng_thaks
        Label2.Text = loader.lng_donate
        Label4.Text = loader.lng_donateh1
        RichTextBox1.Text = loader.lng_donateformtext
        Button1.Text = loader.lng_emailsender_send


        'Donate stars
        picstars(0) = star0
        picstars(1) = star1
        picstars(2) = star2
        picstars(3) = star3
        picstars(4) = star4
        picstars(5) = star5


        ' Removing each handler before adding it keeps one subscription per event if Load runs
        ' again.
        For i As Integer = 0 To 5
            RemoveHandler picstars(i).MouseMove, AddressOf changestars
            AddHandler picstars(i).MouseMove, AddressOf changestars
            RemoveHandler picstars(i).Click, AddressOf stored
            AddHandler picstars(i).Click, AddressOf stored
        Next

    End Sub

    Sub changestars(sender As Object, e As EventArgs)
        If storedvalue = False Then
            Dim pic As PictureBox = TryCast(sender, PictureBox)
            ' The name is read from its fifth character on: for star3 this gives 3, so score reads
            ' "3 / 5", images 1 to 3 get the good picture and 4 to 5 the bad one.
            Dim hvezdy As Single = Mid(pic.Name, 5)
            score.Text = hvezdy & " / 5"

            If hvezdy = 0 Then
                For xx = 1 To 5
                    picstars(xx).Image = starbad.Image
                Next
            End If

            If hvezdy = 5 Then
                For xx = 1 To 5
                    picstars(xx).Image = stargood.Image
                Next
            End If

            If hvezdy > 0 And hvezdy < 5 Then
                For xx = 1 To hvezdy
                    picstars(xx).Image = stargood.Image
                Next

                For xx = hvezdy + 1 To 5
                    picstars(xx).Image = starbad.Image
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each click on any star flips the freeze, so clicks alternate between locking and releasing
    ''' the rating.
    ''' </summary>
    Sub stored(sender As Object, e As EventArgs)
        If storedvalue = False Then
            storedvalue = True
        Else
            storedvalue = False
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Call Process.Start("http://www.vendor-site.example/aboutsw/donate")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'reply dialog
        Dim spath As String
        Dim objReader As IO.StreamReader
        Dim streamLine As String
        spath = "reply.txt"
        objReader = IO.File.OpenText(spath)
        ' Read in entire stream of text or use ReadLine()
        ' to read individual lines.
        streamLine = objReader.ReadToEnd
        objReader.Close()
        Dim sw As New System.IO.StreamWriter(spath)
        ' The new entry is added after the unsent content, so feedback queued while offline is
        ' kept and goes out with it.
        sw.Write(streamLine & vbCrLf & "--------" & vbCrLf & loader.loader_soutezname & vbCrLf & RichTextBox1.Text & vbCrLf & "hodnoceni:" & score.Text)
        sw.Close()
        ' The file is read back so the mail carries every queued entry, not only this one.
        objReader = IO.File.OpenText(spath)
        ' Read in entire stream of text or use ReadLine()
        ' to read individual lines.
        streamLine = objReader.ReadToEnd
        objReader.Close()
        If loader.InternetConnectionAvailable() = True Then
            mailer.poslimiemail(streamLine, False)
            ' Erase reply text if sent succesfuly
            Dim sw2 As New System.IO.StreamWriter(spath)
            sw2.WriteLine("")
            sw2.Close()
        Else
            ' No internet, keep in in local file
        End If
        Me.Close()
    End Sub


    Public Sub checkandsend(silent As Boolean)
        ' Check if there is something in reply.txt, if yes - send it
        'reply dialog
        Dim spath As String
        Dim objReader As IO.StreamReader
        Dim streamLine As String
        spath = "reply.txt"
        objReader = IO.File.OpenText(spath)
        ' Read in entire stream of text or use ReadLine()
        ' to read individual lines.
        streamLine = objReader.ReadToEnd
        objReader.Close()
        ' A file blanked after sending holds just a line break, two characters, so it does not
        ' pass this check and nothing is mailed.
        If streamLine.Count > 2 Then
            If loader.InternetConnectionAvailable() = True Then
                mailer.poslimiemail(streamLine, silent)
                ' Erase reply text if sent succesfuly
                Dim sw2 As New System.IO.StreamWriter(spath)
                sw2.WriteLine("")
                sw2.Close()
            Else
                ' No internet, keep in in local file
            End If
        End If
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

End Class
