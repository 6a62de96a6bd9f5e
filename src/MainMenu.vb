' Turns typed dialog into a word-by-word voice effect: Dictar splits the text on spaces and starts
' the voiceEngine timer. Each tick of that timer then does one thing: it takes up the next word,
' plays one randomly chosen clip for it, or waits out a punctuation pause. Tone tags such as #ANG#
' inside a word switch the clip set and the sprite pair, which is <tone>_talk.gif while speaking
' and <tone>_standby.gif between words. All run state lives in the form's fields, and the final
' tick clears them before turning the timer off and handing the text box back. The folder buttons
' and the settings dialog each recompute whether Dictar may be pressed, so a run cannot be
' restarted while the timer is on.
Imports NAudio.Wave

Public Class MainMenu
    Dim textoRaw As String
    Dim textoSplit() As String
    ''' <summary>
    ''' Number of extra 250 ms pause ticks owed after the current word: 1 for a comma, 2 for a
    ''' period, 3 for an ellipsis.
    ''' </summary>
    Dim flagCommaDot3Dot As Integer
    Dim toneMode As String
    ''' <summary>
    ''' Punctuation marks and tags stripped from a word before its length is measured; the tags from
    ''' #NRM# to #SRP# also set toneMode, while the numeric tags are only removed.
    ''' </summary>
    Dim SPECIALCHAR() As String = {",", ".", "...", "#NRM#", "#ANG#", "#UPS#", "#DET#", "#DED#", "#DIS#", "#PAN#", "#SAD#", "#SDR#", "#SRP#",
        "#0#", "#1#", "#2#", "#-1#", "#-2#", "#-3#"}
    Dim currentWord As String
    ''' <summary>
    ''' Letters still to be voiced in the current word; each played clip takes 2 off, and the word
    ''' ends once this reaches zero or below.
    ''' </summary>
    Dim waitIndex As Integer
    ''' <summary>
    ''' Index into textoSplit of the word being handled; reaching textoSplit.Count sends the next
    ''' tick into the reset branch.
    ''' </summary>
    Dim locationIndex As Integer
    Dim item As String
    ''' <summary>
    ''' Every file path in the audio folder, read once per run and filtered for each clip by the
    ''' _&lt;tone&gt;_per_ or _&lt;tone&gt;_mid_ substring.
    ''' </summary>
    Dim soundFileList() As String = {}
    Dim rutaAudio As String
    Dim rutaImg As String
    ''' <summary>
    ''' Set when a word finishes, so that the next word's first clip tick swaps the standby sprite
    ''' back to the talk sprite.
    ''' </summary>
    Dim shouldChangeSprite As Boolean
    Dim shouldChangeSpriteSpecialChar As Boolean
    Dim firstTimeSpriteChangeFlag As Boolean = False
    ''' <summary>
    ''' Fixed tick length between words, taken from ve_delayPalabra, or 25 ms when that setting is 0
    ''' (auto).
    ''' </summary>
    Dim speechInterval As Integer
    Private Sub MainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.ruta_audio
        TextBox3.Text = My.Settings.ruta_sprites
        TextBox2.Text = My.Settings.dialogbox
        rutaAudio = My.Settings.ruta_audio
        rutaImg = My.Settings.ruta_sprites
        ' Same enabling rule as the folder buttons, minus the timer check, since no run can be
        ' going at load.
        If TextBox1.Text <> "" And (TextBox3.Text <> "" Or My.Settings.usar_bancoSprites = False) Then
            Button2.Enabled = True
        Else
            Button2.Enabled = False
        End If
        ' Off the UI thread, so that the window is not held up while the check waits for an answer.
        If My.Settings.autoupdate Then
            Task.Run(Sub() autoupdate.comprobarUpdate(False))
        End If
    End Sub

    ''' <summary>
    ''' Enables Dictar only when both folder boxes hold a path (or the sound folder alone, with the
    ''' sprite bank off) and no run is going on, and saves the audio folder so it is restored at the
    ''' next launch. A cancelled dialog changes nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Return
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
        rutaAudio = FolderBrowserDialog1.SelectedPath
        If Not voiceEngine.Enabled And TextBox1.Text <> "" And (TextBox3.Text <> "" Or My.Settings.usar_bancoSprites = False) Then
            Button2.Enabled = True
        Else
            Button2.Enabled = False
        End If
        My.Settings.ruta_audio = TextBox1.Text
        My.Settings.Save()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Checks that the saved audio path is set but tests the folder actually held in rutaAudio;
        ' the sprite folder is only checked for being non-empty. An empty dialog box does nothing
        ' and shows no message.
        If My.Settings.ruta_audio <> "" And IO.Directory.Exists(rutaAudio) Then
            If My.Settings.ruta_sprites <> "" Or My.Settings.usar_bancoSprites = False Then
                If TextBox2.Text <> "" Then
                    textoRaw = TextBox2.Text
                    ' Split on single spaces, so double spaces give empty entries, which the tick
                    ' skips without playing anything.
                    textoSplit = Split(textoRaw, " ")
                    soundFileList = IO.Directory.GetFiles(rutaAudio)
                    toneMode = "normal"
                    speechInterval = My.Settings.ve_delayPalabra
                    ' 0 means auto: the real per-clip delay then comes from each clip's length in
                    ' the tick, so 25 ms is only the first wait.
                    If My.Settings.ve_delayPalabra = 0 Then
                        speechInterval = 25
                    End If
                    voiceEngine.Interval = speechInterval
                    voiceEngine.Enabled = True
                    Button2.Enabled = False
                    TextBox2.Enabled = False
                    ' The box is emptied here and refilled word by word by the tick, so the dialog
                    ' appears as it is spoken.
                    TextBox2.Text = ""
                    Console.WriteLine("start")
                End If
            Else
                MsgBox("Faltan archivos de imagen necesarios para la representación de diálogo." & vbCrLf & vbCrLf &
"Introduce una ruta válida que apunte a una carpeta de sprites compatible." & vbCrLf &
"(O desactiva esta caracterísitca en los ajustes de la aplicación)", MsgBoxStyle.Critical, "Archivos faltantes")
            End If
        Else
            MsgBox("Faltan archivos de audio necesarios para comenzar la sintesis de diálogo." & vbCrLf & vbCrLf &
"Introduce una ruta válida que apunte a una carpeta de sonidos compatible.", MsgBoxStyle.Critical, "Archivos faltantes")
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Button1 for the sprite folder: same enabling rule, and the choice is saved as
    ''' ruta_sprites.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Return
        TextBox3.Text = FolderBrowserDialog1.SelectedPath
        rutaImg = FolderBrowserDialog1.SelectedPath
        If Not voiceEngine.Enabled And TextBox1.Text <> "" And (TextBox3.Text <> "" Or My.Settings.usar_bancoSprites = False) Then
            Button2.Enabled = True
        Else
            Button2.Enabled = False
        End If
        My.Settings.ruta_sprites = TextBox3.Text
        My.Settings.Save()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ajustes.ShowDialog()
        ' Recomputed after the dialog closes because the settings may have turned the sprite bank
        ' on or off.
        Button2.Enabled = Not voiceEngine.Enabled And TextBox1.Text <> "" And (TextBox3.Text <> "" Or My.Settings.usar_bancoSprites = False)
    End Sub

    ''' <summary>
    ''' Each tick does one step: with no current word it loads the next one, with letters left it
    ''' plays one clip, and with none left it either spends one punctuation pause or moves on.
    ''' Example "hola,": the load tick sets the flag to 1 and waitIndex to 4; then come a _per_ clip
    ''' (4 to 2), a _mid_ clip (2 to 0), one 250 ms pause (flag 1 to 0), and a last tick that clears
    ''' the word and advances.
    ''' </summary>
    Private Sub voiceEngine_Tick(sender As Object, e As EventArgs) Handles voiceEngine.Tick
        If locationIndex < textoSplit.Count Then  ' Stop timer at a given index
            TextBox2.ScrollToCaret()
            Console.WriteLine("cycle(" & locationIndex.ToString() & ")")
            item = textoSplit(locationIndex)
            If currentWord = "" Then  ' CURRENT WORD IS NOT SET
                currentWord = item
                If item.Contains(",") Then 'sentence separator processing
                    flagCommaDot3Dot = 1
                End If
                ' The checks run in this order so the last match wins: "..." also contains ".", so
                ' an ellipsis ends at 3 rather than 2, and a word with both a comma and a period
                ' gets 2.
                If item.Contains(".") Then
                    flagCommaDot3Dot = 2
                End If
                If item.Contains("...") Then
                    flagCommaDot3Dot = 3
                End If

                ' Only the first matching tag in this chain applies if a word holds several; the
                ' tone then stays in force for later words until another tag changes it.
                If item.Contains("#NRM#") Then   'tone changing code
                    toneMode = "normal"
                ElseIf item.Contains("#ANG#") Then
                    toneMode = "angry"
                ElseIf item.Contains("#UPS#") Then
                    toneMode = "upset"
                ElseIf item.Contains("#DET#") Then
                    toneMode = "determined"
                ElseIf item.Contains("#DED#") Then
                    toneMode = "deadpan"
                ElseIf item.Contains("#DIS#") Then
                    toneMode = "distracted"
                ElseIf item.Contains("#PAN#") Then
                    toneMode = "panic"
                ElseIf item.Contains("#SAD#") Then
                    toneMode = "sad"
                ElseIf item.Contains("#SDR#") Then
                    toneMode = "sadder"
                ElseIf item.Contains("#SRP#") Then
                    toneMode = "surprised"
                End If

                If firstTimeSpriteChangeFlag = False And My.Settings.usar_bancoSprites Then
                    Try
                        PictureBox1.Image = System.Drawing.Image.FromFile(rutaImg & "/" & toneMode & "_talk.gif")
                    Catch ex As Exception
                        MsgBox("Se ha producido un error." & vbNewLine &
                "No existe o no se ha podido cargar uno o varios de los archivos de imagen necesarios con estos parámetros:" & vbNewLine &
                toneMode & "_talk.gif")
                    End Try
                End If
                ' Removed from currentWord only, so the letter count below excludes punctuation
                ' and tags, while the text box still receives the raw token.
                For Each SPECIALCHARITEM In SPECIALCHAR
                    If item.Contains(SPECIALCHARITEM) Then
                        currentWord = currentWord.Replace(SPECIALCHARITEM, "")  '  removes the extra punctuation and tone indicators
                    End If
                Next

                TextBox2.Text &= textoSplit(locationIndex) & " "
                waitIndex = currentWord.Count()
                ' A token left empty after stripping, or empty from double spaces, has nothing to
                ' voice: the index advances at once and no word is counted, though any tone tag in
                ' it has already taken effect.
                If waitIndex = 0 And currentWord = "" Then
                    locationIndex += 1
                Else
                    My.Settings.est_palabras += 1
                End If
            Else                       'CURRENT WORD IS SET
                If waitIndex <= 0 Then 'END of current word, go to next word
                    If My.Settings.usar_bancoSprites Then
                        Try
                            PictureBox1.Image = System.Drawing.Image.FromFile(rutaImg & "/" & toneMode & "_standby.gif")
                        Catch ex As Exception
                            MsgBox("Se ha producido un error." & vbNewLine &
                    "No existe o no se ha podido cargar uno o varios de los archivos de imagen necesarios con estos parámetros:" & vbNewLine &
                    toneMode & "_standby.gif")
                        End Try
                    End If
                    ' The standby sprite above is reloaded on every pause tick as well; only when
                    ' no pause is owed does the word end, the normal interval come back and
                    ' shouldChangeSprite get set.
                    If flagCommaDot3Dot = 0 Then
                        voiceEngine.Interval = speechInterval
                        currentWord = ""
                        locationIndex += 1
                        shouldChangeSprite = True
                    ElseIf flagCommaDot3Dot >= 1 Then
                        voiceEngine.Interval = 250
                        flagCommaDot3Dot -= 1
                    End If
                Else
                    If shouldChangeSprite = True And My.Settings.usar_bancoSprites Then
                        Try
                            PictureBox1.Image = System.Drawing.Image.FromFile(rutaImg & "/" & toneMode & "_talk.gif")
                        Catch ex As Exception
                            MsgBox("Se ha producido un error." & vbNewLine &
                    "No existe o no se ha podido cargar uno o varios de los archivos de imagen necesarios con estos parámetros:" & vbNewLine &
                    toneMode & "_talk.gif")
                        End Try
                        shouldChangeSprite = False
                    End If
                    Dim groupFinal As New List(Of String)
                    Dim rng As New Random()
                    For Each soundFile In soundFileList
                        ' waitIndex still equals the word length only on the word's first clip,
                        ' which picks from _per_ files; later clips use _mid_ files.
                        If waitIndex = currentWord.Count() Then
                            If soundFile.Contains("_" & toneMode & "_per_") Then
                                groupFinal.Add(soundFile)
                            End If
                        Else
                            If soundFile.Contains("_" & toneMode & "_mid_") Then
                                groupFinal.Add(soundFile)
                            End If
                        End If
                    Next
                    If groupFinal.Count < 1 Then
                        ' Ends the run at the next tick and gives the whole dialog back to the box.
                        TextBox2.Text = textoRaw
                        currentWord = ""
                        locationIndex = textoSplit.Count
                        MsgBox("Se ha producido un error." & vbNewLine &
                    "No existe uno o varios de los archivos de audio necesarios con estos parámetros:" & vbNewLine &
                    "_" & toneMode & "_per_" & vbNewLine & "_" & toneMode & "_mid_")
                    Else
                        ' The upper bound of Random.Next is exclusive, so any index of groupFinal
                        ' can come out.
                        Dim rngNumber = rng.Next(0, groupFinal.Count())
                        ' In auto mode the next tick waits for the chosen clip's length plus 20
                        ' ms, e.g. a 180 ms clip gives 200 ms, so the next clip starts only after
                        ' this one has had time to finish.
                        If My.Settings.ve_delayPalabra = 0 Then ' interpret delay when set to auto
                            Using retWave As New WaveFileReader(groupFinal(rngNumber))
                                voiceEngine.Interval = retWave.TotalTime.TotalMilliseconds + 20
                            End Using
                        Else
                            voiceEngine.Interval = My.Settings.ve_delayPalabra
                        End If
                        ' Background mode returns at once, so the timer keeps ticking while the
                        ' clip plays.
                        My.Computer.Audio.Play(groupFinal(rngNumber), AudioPlayMode.Background)
                        ' Two letters per clip: a 5-letter word plays clips at 5, 3 and 1 and ends
                        ' at -1, so three clips in all.
                        waitIndex -= 2
                    End If
                End If
            End If
        Else
            'last cycle, reset everything
            If My.Settings.usar_bancoSprites Then
                Try
                    PictureBox1.Image = System.Drawing.Image.FromFile(rutaImg & "/" & toneMode & "_standby.gif")
                Catch ex As Exception
                    MsgBox("Se ha producido un error." & vbNewLine &
        "No existe o no se ha podido cargar uno o varios de los archivos de imagen necesarios con estos parámetros:" & vbNewLine &
                    toneMode & "_standby.gif")
                End Try
            End If

            ' currentWord is not cleared here because each way into this branch has already set it
            ' to empty; toneMode and speechInterval are set again by the next Dictar.
            textoRaw = ""
            textoSplit = {}
            flagCommaDot3Dot = 0
            toneMode = ""
            waitIndex = 0
            locationIndex = 0
            item = ""
            soundFileList = {}
            Console.WriteLine("finished")
            ' Turning the timer off, with Dictar and the text box re-enabled, lets a new run start
            ' from the cleared state.
            voiceEngine.Enabled = False
            Button2.Enabled = True
            TextBox2.Enabled = True
        End If
    End Sub
End Class
