''' <summary>
''' Runs whole Dictar passes on MainMenu with test-made sound and sprite folders, through the
''' Escenario helpers. Each test checks the text box, the button states, the sprite shown or the
''' number of clip files played. Avisos catches message boxes so that error paths can be checked by
''' their text. The cases cover #ANG# tones, empty input, a deleted sound folder, missing clips for
''' a tone, tags and punctuation, the sprite bank turned off, and the word counter.
''' </summary>
Public Class MainMenuTests
    <Fact>
    Public Sub Dictar_SpeaksEachWordInItsToneAndGivesTheBoxBack()
        Using avisos As New Avisos(), menu = AbrirMenu(CarpetaSonidos(), CarpetaSprites())
            Dim clips = Dictar(menu, "hola #ANG#mundo, adiós.")

            ' After a full run the box holds the dialog with a trailing space added.
            Assert.Equal("hola #ANG#mundo, adiós. ", menu.TextBox2.Text)
            Assert.True(menu.Button2.Enabled)
            Assert.True(menu.TextBox2.Enabled)
            ' Two clips for hola, three each for mundo and adiós.
            Assert.Equal(8, clips)
            ' The angry standby sprite.
            Assert.Equal(48, menu.PictureBox1.Image.Width)
            Assert.Empty(avisos.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Dictar_WithAnEmptyDialogDoesNothing()
        Using menu = AbrirMenu(CarpetaSonidos(), CarpetaSprites())
            menu.TextBox2.Text = ""
            menu.Button2.PerformClick()

            ' With nothing to speak the Timer never starts, and Dictar stays usable.
            Assert.False(menu.voiceEngine.Enabled)
            Assert.True(menu.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Dictar_WithTheSoundFolderGoneAsksForAnotherOne()
        Dim sonidos = CarpetaSonidos()
        Using avisos As New Avisos(), menu = AbrirMenu(sonidos, CarpetaSprites())
            IO.Directory.Delete(sonidos, True)
            menu.TextBox2.Text = "hola"
            menu.Button2.PerformClick()

            Assert.False(menu.voiceEngine.Enabled)
            Assert.Contains("carpeta de sonidos", Assert.Single(avisos.Textos))
        End Using
    End Sub

    <Fact>
    Public Sub Dictar_WithoutClipsForAToneShowsTheErrorOnceAndEnds()
        Dim sonidos = CarpetaSonidos()
        For Each clip In IO.Directory.GetFiles(sonidos, "*_angry_*")
            IO.File.Delete(clip)
        Next
        ' The second timer stops voiceEngine once a second box appears, so a repeated error ends
        ' the run quickly and then fails Assert.Single.
        Using avisos As New Avisos(), menu = AbrirMenu(sonidos, CarpetaSprites()),
              segundoAviso As New Threading.Timer(Sub() If avisos.Textos.Count > 1 Then menu.BeginInvoke(Sub() menu.voiceEngine.Enabled = False),
                                                  Nothing, 200, 200)
            Dictar(menu, "hola #ANG#mundo")

            Assert.Contains("_angry_per_", Assert.Single(avisos.Textos))
            ' Here the text stays as typed, with no trailing space.
            Assert.Equal("hola #ANG#mundo", menu.TextBox2.Text)
            Assert.True(menu.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Dictar_StripsEveryTagAndMarkBeforeCountingClips()
        Using menu = AbrirMenu(CarpetaSonidos(), CarpetaSprites())
            ' hola, not hola, with its comma: two clips.
            Assert.Equal(2, Dictar(menu, "#ANG#hola,"))
        End Using
    End Sub

    <Fact>
    Public Sub Dictar_WithTheSpriteBankOffRunsWithoutSprites()
        ' With the bank off, an empty sprite path raises no error.
        Using avisos As New Avisos(), menu = AbrirMenu(CarpetaSonidos(), "", bancoSprites:=False)
            Dim placeholder = menu.PictureBox1.Image
            Assert.True(menu.Button2.Enabled)

            Assert.Equal(2, Dictar(menu, "hola"))
            ' It is the same object, so the placeholder was never replaced.
            Assert.Same(placeholder, menu.PictureBox1.Image)
            Assert.Empty(avisos.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Dictar_CountsTheWordsSpoken()
        Using menu = AbrirMenu(CarpetaSonidos(), CarpetaSprites())
            Dim antes = My.Settings.est_palabras
            ' The doubled space and the tag alone are skipped.
            Dictar(menu, "uno  dos #ANG# tres.")
            Assert.Equal(antes + 3, My.Settings.est_palabras)
        End Using
    End Sub
End Class
