' Needs the local mail server (stubs/smtp/start.sh) on 127.0.0.1:587, writing to $MAIL_LOG.
Public Class RegistrationTests
    Implements IDisposable

    <Fact>
    Public Sub KaydetMailsTheTypedAddressToTheServer()
        Dim log As String = Environment.GetEnvironmentVariable("MAIL_LOG")
        ' The log keeps earlier messages, so only text after this offset belongs to this test; the
        ' offset is 0 when the log does not exist yet.
        Dim before As Integer = If(IO.File.Exists(log), IO.File.ReadAllText(log).Length, 0)
        ' SMTP_HOST selects the host for the send, and Dispose clears it after each test.
        Environment.SetEnvironmentVariable("SMTP_HOST", "localhost")
        Forms.Form5.Show()
        Forms.Form5.TextBox1.Text = "user@example.org"

        Assert.Equal("mail alındı", MessageShownBy(AddressOf Forms.Form5.Button1.PerformClick))
        ' The body is the typed address followed directly by the suffix, with no space between
        ' them.
        Assert.Equal("From: sender@mail.example" & vbLf & "To: owner@mail.example" & vbLf & "Subject: DordaVio" & vbLf &
                     "user@example.orgkayıt olmuştur" & vbLf & vbLf, IO.File.ReadAllText(log).Substring(before))
    End Sub

    <Fact>
    Public Sub KaydetShowsTheErrorWhenNoServerListens()
        Environment.SetEnvironmentVariable("SMTP_HOST", "127.0.0.2")
        Forms.Form5.Show()

        Assert.StartsWith("System.Net.Mail.SmtpException", MessageShownBy(AddressOf Forms.Form5.Button1.PerformClick))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("SMTP_HOST", Nothing)
        ' Setting the default instance to Nothing disposes it, so the next test gets a new Form5.
        Forms.Form5 = Nothing
    End Sub
End Class
