' ChcNetwork: a stand-in for the CHC network that the LorvoZa client connects to.
' The real network can't be had, so this console program serves its seven SOAP 1.1 services
' (dns, privatewallet, account, clustercoin, currencies, releases, pricelistservices) on
' 127.0.0.1, each at /<servicetype>.asmx, over an in-memory ledger seeded from seed.txt.
' Usage: mono ChcNetwork.exe [port]      (port 8731 when none is given)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Module Program

    Private ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ' The operations each service answers, by the service type that names its path.
    Private ReadOnly Services As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase) From {
        {"dns", {"IsOnline", "URLService", "URLDedicateService", "URLNewPositionService", "NotifyServerNotAvailable"}},
        {"privatewallet", {"IsOnline", "CreateNew", "Exist", "RoolbackCreation"}},
        {"account", {"IsOnline", "GetPendingOperations", "ConfirmOperation", "CompleteTrascription", "RecoveryLastOperation",
                     "TransferToWallet", "Authorize", "CheckIntegrity", "RemoveWalet", "Exist", "ChangePassword",
                     "GetRecoveryAnswer", "RecoveryPassword", "GetLastDate"}},
        {"clustercoin", {"IsOnline", "ClusterCoinToWallet"}},
        {"currencies", {"IsOnline", "GetCurrencyValue", "GetAllCurrencies"}},
        {"releases", {"IsOnline", "GetReleases"}},
        {"pricelistservices", {"IsOnline", "GetServicePrice"}}}

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8731)
        Dim net As New Network(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.txt"), Services.Keys)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("ChcNetwork listening on http://127.0.0.1:" & port & "/")
        Do
            Serve(listener.GetContext(), net)
        Loop
    End Sub

    ' One request at a time, so the ledger needs no locking. The path picks the service; the root
    ' path "/" (a server address as the DNS gives it) takes the operation of any service.
    Private Sub Serve(ctx As HttpListenerContext, net As Network)
        Dim status As Integer = 200
        Dim answer As XElement
        Dim op As String = "?"
        Try
            If ctx.Request.HttpMethod <> "POST" Then Throw New InvalidOperationException("Only SOAP 1.1 POST requests are served")
            Dim service As String = ctx.Request.Url.AbsolutePath.Trim("/"c)
            If service.EndsWith(".asmx", StringComparison.OrdinalIgnoreCase) Then service = service.Substring(0, service.Length - 5)
            Dim envelope As XDocument = XDocument.Load(ctx.Request.InputStream)
            Dim body As XElement = envelope.Root.Element(SoapNs + "Body").Elements().First()
            op = body.Name.LocalName
            Dim known As Boolean = body.Name.Namespace = Network.Ns AndAlso
                If(service.Length = 0, Services.Values.Any(Function(ops) ops.Contains(op)),
                   Services.ContainsKey(service) AndAlso Services(service).Contains(op))
            If Not known Then Throw New InvalidOperationException("No operation " & body.Name.ToString() & " at /" & service)
            answer = New XElement(Network.Ns + (op & "Response"), net.Answer(op, body, "http://" & ctx.Request.Url.Authority & "/"))
        Catch ex As Exception
            status = 500
            answer = New XElement(SoapNs + "Fault",
                                  New XElement("faultcode", "s:" & If(TypeOf ex Is InvalidOperationException, "Client", "Server")),
                                  New XElement("faultstring", ex.Message))
        End Try
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss") & " " & ctx.Request.Url.AbsolutePath & " " & op & " " & status)
        Dim reply As New XElement(SoapNs + "Envelope", New XAttribute(XNamespace.Xmlns + "s", SoapNs.NamespaceName),
                                  New XElement(SoapNs + "Body", answer))
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(reply.ToString(SaveOptions.DisableFormatting))
        Try
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Catch ex As Exception
            ' The client went away before the answer; nothing to do.
        End Try
    End Sub

End Module
