<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets the program up as a user would: sound and sprite folders made for the test, the settings
''' that the main window reads, and the Timer pumped until a Dictar run ends.
''' </summary>
Friend Module Escenario
    ''' <summary>
    ''' Where stubs/alsa.conf, which the README's test command names, makes a file for each clip
    ''' played: this name, then this name with .0001, .0002 and so on.
    ''' </summary>
    Private Const SalidaSonido As String = "celespeech-sonido.raw"

    Private Function CarpetaNueva() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "celespeech-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    Friend Function CarpetaSonidos() As String
        Dim ruta = CarpetaNueva()
        For Each clip In {"normal_per", "normal_mid", "angry_per", "angry_mid"}
            Using wav As New NAudio.Wave.WaveFileWriter(IO.Path.Combine(ruta, "voz_" & clip & "_01.wav"), New NAudio.Wave.WaveFormat(8000, 16, 1))
                wav.Write(New Byte(799) {}, 0, 800)
            End Using
        Next
        Return ruta
    End Function

    ''' <summary>
    ''' The normal GIFs are 32 pixels wide and the angry ones 48, so the width of the sprite shown
    ''' tells its tone apart, and from the 128 of the placeholder.
    ''' </summary>
    Friend Function CarpetaSprites() As String
        Dim ruta = CarpetaNueva()
        For Each nombre In {"normal_talk", "normal_standby", "angry_talk", "angry_standby"}
            Dim lado = If(nombre.StartsWith("angry"), 48, 32)
            Using gif As New Drawing.Bitmap(lado, lado)
                gif.Save(IO.Path.Combine(ruta, nombre & ".gif"), Drawing.Imaging.ImageFormat.Gif)
            End Using
        Next
        Return ruta
    End Function

    Friend Function AbrirMenu(rutaSonidos As String, rutaSprites As String, Optional bancoSprites As Boolean = True) As MainMenu
        My.Settings.ruta_audio = rutaSonidos
        My.Settings.ruta_sprites = rutaSprites
        My.Settings.usar_bancoSprites = bancoSprites
        My.Settings.ve_delayPalabra = 0
        Dim menu As New MainMenu()
        menu.Show()
        Return menu
    End Function

    ''' <summary>Types the dialog, clicks Dictar and pumps the Timer until the run ends. Returns the clips played.</summary>
    Friend Function Dictar(menu As MainMenu, dialogo As String) As Integer
        For Each clip In IO.Directory.GetFiles("/tmp", SalidaSonido & "*")
            IO.File.Delete(clip)
        Next
        menu.TextBox2.Text = dialogo
        menu.Button2.PerformClick()
        Dim limite = Date.Now.AddSeconds(30)
        Do While menu.voiceEngine.Enabled AndAlso Date.Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        Loop
        Assert.False(menu.voiceEngine.Enabled, "the run did not end")
        ' The last clip starts in the background.
        Threading.Thread.Sleep(500)
        Return IO.Directory.GetFiles("/tmp", SalidaSonido & "*").Length
    End Function
End Module

''' <summary>
''' Closes each message box that the code under test opens, on any thread, and keeps its text.
''' Under Mono a message box is a form of the class MessageBoxForm, its text in msgbox_text.
''' </summary>
Friend Class Avisos
    Implements IDisposable

    Friend ReadOnly Textos As New List(Of String)
    Private ReadOnly vistos As New HashSet(Of Form)
    Private ReadOnly vigia As Threading.Timer

    Sub New()
        vigia = New Threading.Timer(AddressOf Cerrar, Nothing, 200, 200)
    End Sub

    Private Sub Cerrar(estado As Object)
        SyncLock Textos
            For Each caja In Application.OpenForms.Cast(Of Form)().ToList()
                If caja.GetType().Name = "MessageBoxForm" AndAlso vistos.Add(caja) Then
                    Textos.Add(CStr(caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caja)))
                    caja.BeginInvoke(New MethodInvoker(AddressOf caja.Close))
                End If
            Next
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        vigia.Dispose()
    End Sub
End Class
