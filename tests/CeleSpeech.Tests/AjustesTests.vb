''' <summary>
''' Drives the ajustes dialog as a user would and checks its side effects. One test types mixed text
''' into TextBox1 and expects only the digits kept and saved as ve_delayPalabra. The other presses
''' Button15 on TabPage4, which opens Novedades. A timer thread reads that window's label and
''' presses Aceptar on its UI thread.
''' </summary>
Public Class AjustesTests
    <Fact>
    Public Sub DelayBox_DropsNonDigitsAndStoresTheNumber()
        Using dialogo As New ajustes()
            dialogo.Show()
            dialogo.TextBox1.Text = "1a2½0"

            Assert.Equal("120", dialogo.TextBox1.Text)
            Assert.Equal(120, My.Settings.ve_delayPalabra)
        End Using
    End Sub

    <Fact>
    Public Sub Novedades_ShowsTheVersionAndAceptarClosesIt()
        Using dialogo As New ajustes()
            dialogo.Show()
            Dim version As String = Nothing
            Dim pulsado As Integer = 0
            ' Novedades opens as a modal dialog: read it and press Aceptar from outside, once.
            Using vigia As New Threading.Timer(
                Sub()
                    For Each abierto In Application.OpenForms.OfType(Of Novedades)().ToList()
                        ' Exchange sets pulsado to 1 and returns the old value, so only the first
                        ' tick that finds the window acts, even if later ticks still see it before
                        ' it closes.
                        If Threading.Interlocked.Exchange(pulsado, 1) = 0 Then
                            abierto.BeginInvoke(Sub()
                                                    version = abierto.Label2.Text
                                                    abierto.Button1.PerformClick()
                                                End Sub)
                        End If
                    Next
                End Sub, Nothing, 200, 200)
                dialogo.TabControl1.SelectedTab = dialogo.TabPage4
                dialogo.Button15.PerformClick()
            End Using

            ' version stays Nothing unless the timer reached Novedades, so this fails if the
            ' window never opened.
            Assert.Equal("Versión: " & GetType(Novedades).Assembly.GetName().Version.ToString(), version)
        End Using
    End Sub
End Class
