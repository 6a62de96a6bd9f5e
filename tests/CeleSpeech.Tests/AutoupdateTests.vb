''' <summary>
''' Checks the update check against a local HTTP server that answers one request with a chosen
''' version text. Comprobar reserves a free port and points url_actualizacion at it. It starts the
''' check through the given function, answers the request and pumps the UI loop until the returned
''' task ends. Avisos gathers the message boxes raised meanwhile.
''' </summary>
Public Class AutoupdateTests
    ''' <summary>
    ''' Runs iniciar, which starts the check off the UI thread as the program does, against a server
    ''' on 127.0.0.1 that answers once with versionPublicada. Returns the texts of the message boxes
    ''' it showed.
    ''' </summary>
    Private Function Comprobar(versionPublicada As String, iniciar As Func(Of Task)) As List(Of String)
        ' Port 0 lets the system pick a free port, and the listener stops at once so HttpListener
        ' can take that port.
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim direccion = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/"
        libre.Stop()
        Dim servidor As New Net.HttpListener()
        servidor.Prefixes.Add(direccion)
        servidor.Start()
        My.Settings("url_actualizacion") = direccion & "version.txt"
        Using avisos As New Avisos()
            Dim comprobacion = iniciar()
            Dim peticion = servidor.GetContextAsync()
            ' No request within 10 seconds fails the test instead of hanging it.
            Assert.True(peticion.Wait(10000), "no request")
            Dim cuerpo = Text.Encoding.UTF8.GetBytes(versionPublicada)
            peticion.Result.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length)
            peticion.Result.Response.Close()
            Dim limite = Date.Now.AddSeconds(10)
            ' Pumping lets the boxes that Avisos closes with BeginInvoke, and the worker's
            ' completion event, run on this thread. The loop gives up after 10 seconds.
            Do Until comprobacion.IsCompleted OrElse Date.Now > limite
                Application.DoEvents()
                Threading.Thread.Sleep(2)
            Loop
            Assert.True(comprobacion.IsCompleted, "the check did not end")
            servidor.Stop()
            Return avisos.Textos
        End Using
    End Function

    <Fact>
    Public Sub ReportsANewerVersion()
        ' Trim in comprobarUpdate drops the line feed, so 9.1.0 parses.
        Dim avisos = Comprobar("9.1.0" & vbLf, Function() Task.Run(Sub() autoupdate.comprobarUpdate(False)))
        Assert.Contains("9.1.0", Assert.Single(avisos))
    End Sub

    <Fact>
    Public Sub TheSameVersionShowsNothingAtStart()
        ' An equal version with avisarSiempre False matches no branch, so no box appears.
        Assert.Empty(Comprobar(GetType(MainMenu).Assembly.GetName().Version.ToString(), Function() Task.Run(Sub() autoupdate.comprobarUpdate(False))))
    End Sub

    <Fact>
    Public Sub AjustesChecksOnceWhenClickedAgainDuringACheck()
        Using dialogo As New ajustes()
            dialogo.Show()
            dialogo.TabControl1.SelectedTab = dialogo.TabPage4
            Dim avisos = Comprobar(GetType(MainMenu).Assembly.GetName().Version.ToString(),
                Function()
                    Dim fin As New TaskCompletionSource(Of Boolean)
                    ' The wait ends when updateCheck completes, not when the click returns.
                    AddHandler dialogo.updateCheck.RunWorkerCompleted, Sub() fin.SetResult(True)
                    dialogo.Button2.PerformClick()
                    dialogo.Button2.PerformClick()
                    Return fin.Task
                End Function)
            ' A single box shows the second click started no second check, and the up-to-date text
            ' appears only when the check always reports.
            Assert.Contains("actualizado", Assert.Single(avisos))
        End Using
    End Sub
End Class
