Public Class backup

    Private Sub backup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If txtcarpeta.Text = "" Then txtcarpeta.Text = RutaBackup.ToString
    End Sub

    Private Sub btnbackup_Click(sender As Object, e As EventArgs) Handles btnbackup.Click
        Me.Cursor = Cursors.WaitCursor
        Dim hecho As Boolean = MakeAccionBackup(txtcarpeta.Text, DBGlobal, RifEmpresa.ToString)
        Me.Cursor = Cursors.Default
        If hecho Then
            MsgBox("¡Copia de seguridad realizada Satisfactoriamente!" & vbCrLf & "Carpeta: " & txtcarpeta.Text, MsgBoxStyle.Information, "Copia de Seguridad")
        Else
            MsgBox("¡No se pudo realizar la copia de seguridad!" & vbCrLf & "Carpeta: " & txtcarpeta.Text, MsgBoxStyle.Exclamation, "Copia de Seguridad")
        End If
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
