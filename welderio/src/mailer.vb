''' <summary>
''' Sends the feedback from the About window by e-mail. Server, port, sender and recipient are
''' read from mailer.ini beside the program.
''' </summary>
Public Module mailer

    Public Function nastaveni(ByVal klic As String) As String
        Return INIAccess.INIRead(loader.startuppath & "mailer.ini", "smtp", klic, "")
    End Function

    ''' <summary>
    ''' Sends body as one e-mail. A failed send throws (after a message box unless silent), so the
    ''' caller does not clear reply.txt and the feedback stays queued.
    ''' </summary>
    Public Sub poslimiemail(ByVal body As String, ByVal silent As Boolean)
        Try
            Using smtp As New System.Net.Mail.SmtpClient(nastaveni("server"), CInt(nastaveni("port")))
                smtp.Send(nastaveni("sender"), nastaveni("recipient"), "Hodnocení programu", body)
            End Using
        Catch ex As Exception
            If Not silent Then MsgBox("Zprávu se nepodařilo odeslat, zůstává uložena k pozdějšímu odeslání." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            Throw
        End Try
    End Sub

End Module
