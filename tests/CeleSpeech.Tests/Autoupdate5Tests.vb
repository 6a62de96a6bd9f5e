Public Class Autoupdate5Tests
    ''' <summary>
    ''' Runs the check off the UI thread, as the program does, against a server on 127.0.0.1 that
    ''' answers with versionPublicada. Returns the texts of the message boxes it showed.
    ''' </summary>
    Private Function Comprobar(versionPublicada As String, avisarSiempre As Boolean) As List(Of String)
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim direccion = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/"
        libre.Stop()
        Dim servidor As New Net.HttpListener()
        servidor.Prefixes.Add(direccion)
        servidor.Start()
        My.Settings("url_actualizacion") = direccion & "version.txt"
        Using avisos As New Avisos()
            Dim comprobacion = Task.Run(Sub() autoupdate5.comprobarUpdate(avisarSiempre))
            Dim peticion = servidor.GetContextAsync()
            Assert.True(peticion.Wait(10000), "no request")
            Dim cuerpo = Text.Encoding.UTF8.GetBytes(versionPublicada)
            peticion.Result.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length)
            peticion.Result.Response.Close()
            Assert.True(comprobacion.Wait(10000), "the check did not end")
            servidor.Stop()
            Return avisos.Textos
        End Using
    End Function

    <Fact>
    Public Sub ReportsANewerVersion()
        Dim avisos = Comprobar("9.1.0" & vbLf, False)
        Assert.Contains("9.1.0", Assert.Single(avisos))
    End Sub

    <Fact>
    Public Sub TheSameVersionShowsNothingAtStart()
        Assert.Empty(Comprobar(GetType(MainMenu).Assembly.GetName().Version.ToString(), False))
    End Sub
End Class
