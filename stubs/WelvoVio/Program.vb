' WelvoVio stand-in: a small stand-in for the real WelvoVio web service, which cannot be had,
' for running and testing RalveTia on this machine. It serves the WelvoVioSoap contract of
' src/WelvoVio over BasicHttpBinding, keeps its data in <dataDir>/WelvoVio.xml, and answers the
' client's start-up check (a GET for http://www.vendor.example/ sent through a proxy on ProxyPort).
' Usage: mono WelvoVioStub.exe [dataDir [password]]
Module Program

    Sub Main(ByVal args() As String)
        Dim cfg = ConfigurationManager.AppSettings
        Dim address As String = cfg("ServiceAddress")
        Dim dataDir As String = If(args.Length > 0, args(0), cfg("DataDir"))
        Dim password As String = If(args.Length > 1, args(1), cfg("Password"))
        dataDir = Path.GetFullPath(dataDir)
        Directory.CreateDirectory(Path.Combine(dataDir, "pictures"))
        Directory.CreateDirectory(Path.Combine(dataDir, "documents"))

        StartProxy(CInt(cfg("ProxyPort")))

        Dim binding As New BasicHttpBinding()
        binding.MaxReceivedMessageSize = 64 * 1024 * 1024
        binding.MaxBufferSize = 64 * 1024 * 1024
        binding.MaxBufferPoolSize = 64 * 1024 * 1024
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        binding.ReaderQuotas.MaxBytesPerRead = Integer.MaxValue
        binding.ReaderQuotas.MaxDepth = 256
        binding.ReaderQuotas.MaxNameTableCharCount = Integer.MaxValue

        Dim service As New WelvoVioService(dataDir, cfg("UserName"), password)
        Dim host As New ServiceHost(service)
        host.AddServiceEndpoint(GetType(WelvoVio.WelvoVioSoap), binding, address)
        host.Open()
        Console.WriteLine("WelvoVio stand-in ready on " & address)
        Console.Out.Flush()
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ' Answers every request on the proxy port with a short page, as www.vendor.example would.
    Private Sub StartProxy(ByVal port As Integer)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim t As New Thread(
            Sub()
                Do
                    Try
                        Dim ctx = listener.GetContext()
                        Dim page = Encoding.UTF8.GetBytes("<html><body>WelvoVio stand-in</body></html>")
                        ctx.Response.ContentType = "text/html"
                        ctx.Response.ContentLength64 = page.Length
                        ctx.Response.OutputStream.Write(page, 0, page.Length)
                        ctx.Response.Close()
                    Catch ex As Exception
                        Console.WriteLine("proxy: " & ex.Message)
                    End Try
                Loop
            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

End Module
