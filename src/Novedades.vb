''' <summary>
''' Shows the running build's version in Label2 on load, and Button1 closes the window.
''' </summary>
Public Class Novedades
    Private Sub Novedades_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Versión: " + My.Application.Info.Version.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
