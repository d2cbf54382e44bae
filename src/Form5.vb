' Sends a notification e-mail over SMTP with SSL on port 587 when Button1 is clicked. The body is
' TextBox1's text followed by a fixed suffix. Success or the full exception text is shown in a
' message box.
Imports System.Net.Mail
Public Class Form5
    Private Sub Form5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    

        Try
            ' Using disposes the client after sending, even when Send throws.
            Using SMTP As New SmtpClient

                Dim Mesaj As New MailMessage

                SMTP.Credentials = New Net.NetworkCredential("sender@mail.example", "YOUR_SMTP_PASSWORD")

                SMTP.EnableSsl = True

                SMTP.Port = 587

                ' If(...) falls back to the fixed host only when the SMTP_HOST variable is unset
                ' (Nothing).
                SMTP.Host = If(Environment.GetEnvironmentVariable("SMTP_HOST"), "mail.gmx.com")

                Mesaj.From = New MailAddress("sender@mail.example")

                Mesaj.To.Add("owner@mail.example")

                Mesaj.Subject = "DordaVio"

                ' No space is added, so input "Ali" gives "Alikayıt olmuştur".
                Mesaj.Body = TextBox1.Text & "kayıt olmuştur"
           
                SMTP.Send(Mesaj)
            End Using

            MsgBox("mail alındı")

        Catch ex As Exception

            ' ToString shows the exception type, message and stack trace, not just the message.
            MsgBox(ex.ToString)

        End Try

    End Sub
End Class
