''' <summary>
''' Stands in for the registration database's SQL Server: listens on localhost for TDS clients
''' (System.Data.SqlClient with Encrypt=False) and serves each connection on a thread of its own.
''' Command line: [port (default 1433)] [folder of Registration.xml (default the program's own)].
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        Dim folder As String = If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)
        Directory.CreateDirectory(folder)

        ' The tables start from the data file beside the program and are kept in the folder's copy.
        Dim database As New RegistrationDatabase(Path.Combine(folder, "Registration.xml"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Registration.xml"))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on localhost:" & port)
        Do
            Dim connection As New TdsConnection(listener.AcceptTcpClient(), database)
            Dim serving As New Threading.Thread(AddressOf connection.Serve)
            serving.IsBackground = True
            serving.Start()
        Loop
    End Sub

End Module
