Imports System.Net

Public Class FileDownloaderTests

    <Fact>
    Public Sub EscribeTodoElCuerpoYRespondeTrue()
        ' The upper bound makes 25001 bytes. The fixed seed gives the same body on every run.
        Dim cuerpo(25000) As Byte
        Call New Random(7).NextBytes(cuerpo)
        Dim puerto As Integer = PuertoLibre()
        Using servidor As New HttpListener()
            servidor.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
            servidor.Start()
            ' The server answers exactly one request on another task. The test waits for that task
            ' before comparing the files.
            Dim atender = Threading.Tasks.Task.Run(Sub()
                                                       Dim contexto As HttpListenerContext = servidor.GetContext()
                                                       contexto.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length)
                                                       contexto.Response.Close()
                                                   End Sub)
            Dim destino As String = IO.Path.GetTempFileName()
            Assert.True(Global.Prospeccion.FileDownloader.DownloadFile("http://127.0.0.1:" & puerto & "/datos.sdf", destino))
            atender.Wait()
            Assert.Equal(cuerpo, IO.File.ReadAllBytes(destino))
        End Using
    End Sub

    <Fact>
    Public Sub UnaDireccionQueFallaRespondeFalse()
        ' The port was just freed and nothing listens on it, so the connection fails and
        ' DownloadFile must return False.
        Assert.False(Global.Prospeccion.FileDownloader.DownloadFile("http://127.0.0.1:" & PuertoLibre() & "/datos.sdf", IO.Path.GetTempFileName()))
    End Sub

    Private Function PuertoLibre() As Integer
        ' Port 0 lets the system choose a free port. The listener is stopped at once so the port
        ' can be used again.
        Dim oyente As New Sockets.TcpListener(IPAddress.Loopback, 0)
        oyente.Start()
        PuertoLibre = CType(oyente.LocalEndpoint, IPEndPoint).Port
        oyente.Stop()
    End Function
End Class
