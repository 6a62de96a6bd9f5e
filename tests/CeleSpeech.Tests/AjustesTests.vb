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
End Class
