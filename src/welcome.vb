Public Class welcome
    Private Sub welcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
        lblprograma.Text = SoftName
        lblversion.Text = "Versión " & localVert
        lblempresa.Text = NombreEmpresa.ToString
        lblconjunto.Text = NombreCjto.ToString
        lblfecha.Text = Main.lblfecaja.Text
    End Sub

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub welcome_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
