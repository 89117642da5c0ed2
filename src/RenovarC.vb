Public Class RenovarC

    Private Sub RenovarC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
    End Sub

    Private Sub RenovarC_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Renews the contract open in ContratosAct with the dates and value shown, adds the quotas
    ''' of the new period up to the cash date and reloads the contract.
    ''' </summary>
    Private Sub btnaceptar_Click(sender As Object, e As EventArgs) Handles btnaceptar.Click
        If Not IsNumeric(txtvaloropor.Text) Then
            MsgBox("¡Debe definir el monto valor o Porcentaje del contrato!", MsgBoxStyle.Exclamation, "Falta el monto del contrato")
            txtvaloropor.Focus()
            Exit Sub
        End If
        Dim ncontrato As Integer = Val(ContratosAct.lblncontrato.Text)
        HRespA = False
        Seguro(24, "Renovar Contrato: " & ncontrato & "," & ContratosAct.lblespacio.Text)
        If HRespA = False Then Exit Sub
        If ContratosAct.RenovarContrato(ncontrato, txtdesde.Value, txthasta.Value, CDbl(txtvaloropor.Text)) Then
            ContratosAct.SiGeneraRecibosDeuda(txtdesde.Value, txthasta.Value, CDate(Main.lblfecaja.Text), lblforma.Text, CDbl(txtvaloropor.Text), Val(ContratosAct.lblidcjtoespacio.Text), ncontrato)
            ContratosAct.FindContratos(ncontrato)
            MsgBox("¡Contrato Renovado Satisfactoriamente!", MsgBoxStyle.Information, "Renovación de Contrato")
            Me.Close()
        Else
            MsgBox("¡Petición no realizada!", MsgBoxStyle.Exclamation, "Error al Renovar")
        End If
    End Sub

    Private Sub btncancelar_Click(sender As Object, e As EventArgs) Handles btncancelar.Click
        Me.Close()
    End Sub
End Class
