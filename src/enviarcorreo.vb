Public Class enviarcorreo

    Private Sub enviarcorreo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnenviar_Click(sender As Object, e As EventArgs) Handles btnenviar.Click
        If Not checkMail(txtrecip) Then Exit Sub
        Dim Corr As New Correo
        Me.Cursor = Cursors.WaitCursor
        Dim enviado As Boolean = Corr.Enviar_correo(txtrecip.Text, TextBox1.Text, TextBox3.Text, TextBox2.Text, "")
        Me.Cursor = Cursors.Default
        If enviado Then
            MsgBox("¡Correo enviado Satisfactoriamente!", MsgBoxStyle.Information, "Enviar Correo")
            Me.Close()
        Else
            MsgBox("¡No se puede enviar el correo!" & vbCrLf & "Verifique la configuración de correo y el archivo anexo", MsgBoxStyle.Exclamation, "Enviar Correo")
        End If
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
