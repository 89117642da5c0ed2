Public Class avanced

    Private Sub avanced_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnborrardb_Click(sender As Object, e As EventArgs) Handles btnborrardb.Click
        Seguro(26, "Eliminar Base de Datos " & DBGlobal)
    End Sub

    ''' <summary>
    ''' Seguridad 26 lo enciende antes de borrar la base: si ya no existe, el programa se cierra.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            CN_Close(CoN)
            Exit Sub
        End If
        MsgBox("¡La Base de Datos " & DBGlobal & " ya no existe, el programa se cerrará!", MsgBoxStyle.Critical, "Eliminar Base de Datos")
        End
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
