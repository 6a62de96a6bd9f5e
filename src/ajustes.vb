' This is a settings window that copies stored user settings into its controls when it loads and
' writes control changes back to My.Settings as they happen. It also offers an about box, a
' factory reset, a settings repair, a news dialog and a manual update check that runs on the
' updateCheck background worker. The loadingSettings flag keeps the load step from triggering the
' confirmation prompt. Changes made in memory are saved when Button13 calls Save before closing.
Imports System.Text.RegularExpressions

Public Class ajustes
#Region "Declaraciones"
    ''' <summary>
    ''' Stays True until ajustes_Load finishes, so CheckBox1_CheckedChanged ignores the change made
    ''' while its box is being filled from settings.
    ''' </summary>
    Private loadingSettings As Boolean = True
#End Region

#Region "Menú de Ajustes"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgBox("CeleSpeech es un programa creado por Estudio Ámbar, potenciado por RedÁmbar." & vbNewLine & vbNewLine _
        & "Este programa requiere archivos adicionales para su correcto funcionamiento." & vbNewLine _
        & "Los archivos adicionales requeridos contienen efectos de sonido que son propiedad legítima de Extremely OK Games, Ltd. (anteriormente Matt Makes Games)." & vbNewLine & vbNewLine _
        & "Para solicitar permisos para modificar u obtener permisos de edición del programa y/o licencias de uso, o para resolver dudas, por favor escriba al siguiente correo electrónico: soporte@estudio-ambar.example" & vbNewLine & vbNewLine _
        & "RedÁmbar CeleSpeech v" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString & vbNewLine & vbNewLine _
            & "Creado por Estudio Ámbar, potenciado por la red de RedÁmbar. / (13/11/2022 - ClosedSource)" _
            , MsgBoxStyle.Information, "Información")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim prq As MsgBoxResult = MsgBox("¿Estas seguro que quieres restablecer de fabrica el programa?" & vbNewLine & vbNewLine &
                       "Esto borrara todas tus ajustes y estadísticas y lo restablecerá por defecto." & vbNewLine & vbNewLine &
                       "¿Quieres continuar?",
            MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Restablecer de fabrica")
        If prq = MsgBoxResult.Yes Then
            ' Reset restores the default values and Save persists them, so the restarted
            ' application starts from the defaults.
            My.Settings.Reset()
            My.Settings.Save()
            Application.Restart()
        End If
    End Sub

#End Region

#Region "Actualizaciones"
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' RunWorkerAsync throws if the worker is already running, so while a check is in progress
        ' further clicks are ignored.
        If Not updateCheck.IsBusy Then updateCheck.RunWorkerAsync()
    End Sub

#End Region

#Region "Error Handler"
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim prq As MsgBoxResult = MsgBox("Esta opción intentara reparar la configuración de usuario si esta rota o se a perdido." & vbNewLine & vbNewLine &
                       "Usa este opción solo si tienes alguno de los problemas mencionados anteriormente." & vbNewLine & vbNewLine &
                       "¿Continuar?",
            MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Reparar configuración de usuario")
        If prq = MsgBoxResult.Yes Then
            ' Upgrade copies settings stored by a previous application version into the current
            ' ones, and Save persists them before the restart.
            My.Settings.Upgrade()
            My.Settings.Save()
            Application.Restart()
        End If
    End Sub

#End Region

#Region "Novedades"
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Novedades.ShowDialog()
    End Sub
#End Region

#Region "Background Thread"
    Private Sub updateCheck_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles updateCheck.DoWork
        ' Runs on a background thread, so the update check does not block the window.
        autoupdate.comprobarUpdate(True)
    End Sub
#End Region


    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Save also persists the delay and sprite-bank values set earlier in memory by the other
        ' handlers.
        My.Settings.autoupdate = CheckBoxU.Checked
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Blocks typed keys other than digits and control keys such as Backspace; pasted text is
        ' filtered in TextChanged instead.
        If Char.IsNumber(e.KeyChar) = False AndAlso
       Char.IsControl(e.KeyChar) = False Then

            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Strips every non-digit, so "12a3" becomes "123"; an empty result leaves the stored delay
        ' unchanged.
        Dim regex As New Regex("[^\d]")
        TextBox1.Text = regex.Replace(TextBox1.Text, "")
        If TextBox1.Text <> "" Then
            My.Settings.ve_delayPalabra = CInt(TextBox1.Text)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If Not loadingSettings Then
            ' The box is inverted: checked means expression banks are off, matching the Not in
            ' ajustes_Load.
            If CheckBox1.Checked = True Then
                Dim prq As MsgBoxResult = MsgBox("¿Estás seguro que quieres desactivar el uso de bancos de expresiones?" _
                                                 & vbNewLine & vbNewLine &
                       "La animación de dialogo del avatar de la voz se desactivará.",
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Desactivar banco de expresiones")
                If prq = MsgBoxResult.Yes Then
                    My.Settings.usar_bancoSprites = False
                Else
                    ' Unchecking re-raises this event, and the Else branch then sets
                    ' usar_bancoSprites back to True.
                    CheckBox1.Checked = False
                End If
            Else
                My.Settings.usar_bancoSprites = True
            End If
        End If
    End Sub

    Private Sub CheckBoxU_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU.CheckedChanged
        If CheckBoxU.Checked = True Then
            My.Settings.autoupdate = True
        Else
            My.Settings.autoupdate = False
        End If
    End Sub


    Private Sub ajustes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The integer setting is converted implicitly to text, which fires TextChanged and stores
        ' the same value again.
        TextBox1.Text = My.Settings.ve_delayPalabra
        CheckBox1.Checked = Not My.Settings.usar_bancoSprites

        Label8.Text = My.Settings.est_palabras.ToString

        CheckBoxU.Checked = My.Settings.autoupdate

        Label24.Text = "Versión: " + My.Application.Info.Version.ToString
        Label17.Text = "v" + My.Application.Info.Version.ToString
        ' Cleared last, so only user changes after loading reach the CheckBox1 prompt.
        loadingSettings = False
    End Sub
End Class
