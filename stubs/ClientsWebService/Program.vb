''' <summary>
''' Stands in for the online registration web service: hosts ClientsService as a SOAP 1.1 endpoint
''' (basicHttpBinding) at http://localhost:port/ClientsWebService.
''' Command line: [port (default 8731)] [folder of Clients.xml (default the program's own)].
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8731)
        Dim folder As String = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Directory.CreateDirectory(folder)

        Dim service As New ClientsService(Path.Combine(folder, "Clients.xml"))
        Dim host As New ServiceHost(service, New Uri("http://localhost:" & port & "/ClientsWebService"))
        ' Exact host name matching keeps the listener on localhost alone.
        Dim binding As New BasicHttpBinding()
        binding.HostNameComparisonMode = HostNameComparisonMode.Exact
        host.AddServiceEndpoint(GetType(MoSTWebservices.WebServiceSoap), binding, "")
        host.Open()
        Console.WriteLine("Clients web service listening on http://localhost:" & port & "/ClientsWebService")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
