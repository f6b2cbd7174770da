''' <summary>
''' Starts the catalog stand-in in this process once, at a free port, and makes it the proxy of
''' every WebClient, as http_proxy does for the program.
''' </summary>
Friend Module CatalogStandIn

    Private started As Boolean

    Public Sub Use()
        If started Then Return
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        CatalogServer.CatalogServer.Start(port, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalog.xml"))
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
        started = True
    End Sub

End Module
