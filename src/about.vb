Public Class about
    Private Sub about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
        lblprograma.Text = SoftName
        lblversion.Text = "Versión " & localVert & " (" & Nmdate & ")"
        lblempresa.Text = NombreEmpresa.ToString & "  " & IDpais.ToString & " " & RifEmpresa.ToString
        lblconjunto.Text = NombreCjto.ToString
        lblpublicidad.Text = Publicity
    End Sub

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub about_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
