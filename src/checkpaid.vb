''' <summary>
''' Monto de un medio de pago simple de PagoCtrl: efectivo (tipo 0), saldo a favor (6) o
''' retenciones (9). Aceptar lo escribe en la etiqueta del medio en PagoCtrl, como lo hace tpay_cards.
''' </summary>
Public Class checkpaid
    Dim TipoPago As Integer

    Friend Sub GetInfoPaid(ByVal tipo As Integer, ByVal p2 As Integer, ByVal p3 As Boolean, ByVal referencia As String, ByVal monto As Double, ByVal titulo As String)
        TipoPago = tipo
        Text = titulo
        lbltitulo.Text = titulo
        lbltitulo.BackColor = MyColorDordaBex
        txtmonto.Text = My_Formati(monto, decTot, 1)
        txtref.Text = referencia
        lblref.Visible = (tipo <> 0)
        txtref.Visible = (tipo <> 0)
    End Sub

    Private Sub checkpaid_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtmonto.SelectAll()
        txtmonto.Focus()
    End Sub

    Private Sub checkpaid_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub txtmonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmonto.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case Chr(48) To Chr(57), Chr(8), Chr(13), ",", "."
            Case Else : e.KeyChar = Chr(0)
        End Select
    End Sub

    Private Sub btnok_Click(sender As Object, e As EventArgs) Handles btnok.Click
        If Not IsNumeric(txtmonto.Text) Then
            MsgBox("Debe especificar el Monto", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        End If
        Dim monto As Double = CDbl(txtmonto.Text)
        If TipoPago = 6 AndAlso monto > CDbl(PagoCtrl.lblafavor.Text) Then
            MsgBox("El Valor no puede ser Mayor al Saldo a Favor de " & My_Formati(CDbl(PagoCtrl.lblafavor.Text), decTot, 1), vbExclamation, "Valor superior al Saldo")
            Exit Sub
        End If
        If TipoPago = 0 Then
            PagoCtrl.lblcash.Text = My_Formati(monto, decTot, 1)
        ElseIf TipoPago = 6 Then
            PagoCtrl.lblsaldofav.Text = My_Formati(monto, decTot, 1)
            PagoCtrl.lblsaldofav.Tag = txtref.Text
        ElseIf TipoPago = 9 Then
            PagoCtrl.lblreteniva.Text = My_Formati(monto, decTot, 1)
            PagoCtrl.lblreteniva.Tag = txtref.Text
        End If
        Me.Close()
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
End Class
