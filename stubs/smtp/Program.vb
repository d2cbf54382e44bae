' Local mail server that stands in for the mail provider that Form5 sends through, which cannot
' be reached from here. SmtpServer does the SMTP work. It listens on 127.0.0.1:587, offers
' STARTTLS with the certificate that start.sh makes and accepts any login: sign-in is not
' rebuilt. Each message is printed and appended to the file named by the third argument.
' Arguments: certificate (PEM), its key (PEM), the file for the messages.
Module Program
    Private messageFile As String

    Sub Main(ByVal args As String())
        messageFile = args(2)
        Dim pem As X509Certificate2 = X509Certificate2.CreateFromPemFile(args(0), args(1))
        Dim certificate As X509Certificate2 = X509CertificateLoader.LoadPkcs12(pem.Export(X509ContentType.Pfx), Nothing)
        Dim options = New SmtpServerOptionsBuilder().ServerName("localhost").Endpoint(
            Sub(b) b.Endpoint(New IPEndPoint(IPAddress.Loopback, 587)).Certificate(certificate).SupportedSslProtocols(SslProtocols.Tls Or SslProtocols.Tls12)).Build()
        Dim services As New ComponentModel.ServiceProvider()
        services.Add(New Store())
        services.Add(New AnyLogin())
        Console.WriteLine("Mail server listening on 127.0.0.1:587")
        Call New SmtpServer.SmtpServer(options, services).StartAsync(CancellationToken.None).GetAwaiter().GetResult()
    End Sub

    Private Class Store
        Inherits Storage.MessageStore

        Public Overrides Function SaveAsync(ByVal context As ISessionContext, ByVal transaction As IMessageTransaction, ByVal buffer As ReadOnlySequence(Of Byte), ByVal cancellationToken As CancellationToken) As Task(Of Protocol.SmtpResponse)
            Dim message As MimeKit.MimeMessage = MimeKit.MimeMessage.Load(New MemoryStream(buffer.ToArray()))
            Dim text As String = "From: " & message.From.ToString() & vbLf & "To: " & message.To.ToString() & vbLf &
                "Subject: " & message.Subject & vbLf & message.TextBody & vbLf & vbLf
            Console.Write(text)
            File.AppendAllText(messageFile, text)
            Return Task.FromResult(Protocol.SmtpResponse.Ok)
        End Function
    End Class

    Private Class AnyLogin
        Inherits Authentication.UserAuthenticator

        Public Overrides Function AuthenticateAsync(ByVal context As ISessionContext, ByVal user As String, ByVal password As String, ByVal cancellationToken As CancellationToken) As Task(Of Boolean)
            Return Task.FromResult(True)
        End Function
    End Class
End Module
