''' <summary>
''' Compares the newest version, a plain text file holding a version number such as 1.1.0 at the
''' url_actualizacion setting, with this build's version.
''' </summary>
Module autoupdate
    ''' <summary>
    ''' A newer version is always reported. When avisarSiempre is False (the check at start), an
    ''' up-to-date program or a failed check shows nothing.
    ''' </summary>
    Public Sub comprobarUpdate(avisarSiempre As Boolean)
        Dim ultimaVersion As Version = Nothing
        Try
            Using cliente As New Net.WebClient()
                Version.TryParse(cliente.DownloadString(My.Settings.url_actualizacion).Trim(), ultimaVersion)
            End Using
        Catch ex As Exception
        End Try

        If ultimaVersion Is Nothing Then
            If avisarSiempre Then
                MsgBox("No se ha podido comprobar si hay actualizaciones." & vbNewLine & vbNewLine &
                       "Comprueba tu conexión a internet e inténtalo de nuevo más tarde.", MsgBoxStyle.Critical, "Actualizaciones")
            End If
        ElseIf ultimaVersion > My.Application.Info.Version Then
            MsgBox("Hay una nueva versión de CeleSpeech disponible: v" & ultimaVersion.ToString & vbNewLine & vbNewLine &
                   "Versión instalada: v" & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "Actualizaciones")
        ElseIf avisarSiempre Then
            MsgBox("CeleSpeech está actualizado." & vbNewLine & vbNewLine &
                   "Versión instalada: v" & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "Actualizaciones")
        End If
    End Sub
End Module
