Public Class PartnerKey
    Private Sub PartnerKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
    End Sub

    ''' <summary>
    ''' Only the code's own support key unlocks (SopDeclneNot); any other key locks again.
    ''' </summary>
    Private Sub btnok_Click(sender As Object, e As EventArgs) Handles btnok.Click
        SopDeclneNot = (txtclave.Text = nUnlookey)
        If Not SopDeclneNot Then MsgBox("¡Clave de Soporte incorrecta!", MsgBoxStyle.Exclamation, "Soporte")
        Me.Close()
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub PartnerKey_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
