''' <summary>
''' Impresión de un cheque con los formatos de OpcionPrint.MadeBankingData: 0 cheque, 1 comprobante
''' de egreso con el cheque, 2 cheque en la posición del comprobante. Bancos (modo 0) y tpay_cheque
''' (modo 3) llenan los datos con chequelon antes de mostrarlo. El cheque impreso desde Bancos
''' sale de su cuenta (idcuenta); en el modo 3 idcuenta es 0 y el pago lo registra PagoCtrl.
''' </summary>
Public Class tset_cheques
    Dim CuentaCheque As Integer

    Friend Sub chequelon(ByVal modo As Integer, ByVal idcuenta As Integer, ByVal titular As String, ByVal nrocuenta As String, ByVal banco As String, ByVal beneficiario As String, ByVal destino As String, ByVal monto As Double, ByVal fecha As String, ByVal lineas As Integer, ByVal detalle As String, ByVal concepto As String)
        CuentaCheque = idcuenta
        txttitular.Text = titular
        txtcuenta.Text = nrocuenta
        txtbanco.Text = banco
        txtbeneficiario.Text = beneficiario
        txtdestino.Text = destino
        txtmonto.Text = My_Formati(monto, decTot, 1)
        txtfecha.Text = fecha
        nulineas.Value = lineas
        txtnumero.Text = detalle
        txtconcepto.Text = concepto
        cmbformato.Items.Clear()
        cmbformato.Items.Add("Cheque")
        cmbformato.Items.Add("Comprobante de Egreso y Cheque")
        cmbformato.Items.Add("Cheque en posición de Comprobante")
        cmbformato.SelectedIndex = If(modo = 0, 1, 0)
    End Sub

    Private Sub tset_cheques_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Los 12 datos que leen CheckBasic y Checkcomp, en su orden.
    ''' </summary>
    Friend Function DatosCheque() As String()
        Return {txtfecha.Text, txtnumero.Text, txtcuenta.Text, txttitular.Text, txtbanco.Text, txtbeneficiario.Text,
                Trim(txtdestino.Text & " " & txtconcepto.Text), CStr(CDbl(txtmonto.Text)), txtlugar.Text, CStr(nulineas.Value),
                If(chknoendosable.Checked, "1", "0"), If(chkdeposito.Checked, "1", "0")}
    End Function

    Private Sub Imprimir(ByVal impresora As Boolean)
        If Not IsNumeric(txtmonto.Text) Then
            MsgBox("Debe especificar el Monto del Cheque", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        End If
        If txtbeneficiario.Text = "" Then
            MsgBox("Debe especificar el Beneficiario del Cheque", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        End If
        If Not IsDate(txtfecha.Text) Then
            MsgBox("Debe especificar la Fecha del Cheque", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        End If
        Dim op As New OpcionPrint
        If op.MadeBankingData(impresora, cmbformato.SelectedIndex, DatosCheque(), False) AndAlso impresora Then
            ' Una sola vez por cheque: reimprimirlo no lo vuelve a descontar.
            If Guardar_Bancos_Moving(CuentaCheque, "-", CDbl(txtmonto.Text), txtfecha.Text, txtnumero.Text, "Cheque " & txtbeneficiario.Text, False, "") Then CuentaCheque = 0
        End If
    End Sub

    Private Sub btnimprimir_Click(sender As Object, e As EventArgs) Handles btnimprimir.Click
        Imprimir(True)
    End Sub

    Private Sub btnvista_Click(sender As Object, e As EventArgs) Handles btnvista.Click
        Imprimir(False)
    End Sub

    Private Sub btnsalir_Click(sender As Object, e As EventArgs) Handles btnsalir.Click
        Me.Close()
    End Sub
End Class
