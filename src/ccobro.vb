Public Class ccobro
    Private Sub ccobro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
    End Sub

    ''' <summary>
    ''' Appends the line Cobremos reads at start (its last line counts): date, unlock code and
    ''' contact, tab-separated and encrypted.
    ''' </summary>
    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Dim codigo As String = Replace(txtcodigo.Text.Trim, vbTab, "")
        Dim contacto As String = Replace(txtcontacto.Text.Trim, vbTab, " ")
        If codigo = "" Or contacto = "" Then
            MsgBox("¡Debe especificar el Código de desbloqueo y el Contacto!", MsgBoxStyle.Exclamation, "Control de cobro")
            Exit Sub
        End If
        Dim cifra As New Correo
        Try
            My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & "Errores")
        Catch ex As Exception
        End Try
        If GuardarCualquierDato_Append(RutaMain.ToString & "Errores\10106.co1", cifra.EncriptarCadena(date1.Text & vbTab & codigo & vbTab & contacto)) Then
            MsgBox("¡Control de cobro creado para el " & date1.Text & "!", MsgBoxStyle.Information, "Control de cobro")
            Me.Close()
        Else
            MsgBox("¡No se pudo crear el Control de cobro!", MsgBoxStyle.Exclamation, "Control de cobro")
        End If
    End Sub

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub ccobro_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
