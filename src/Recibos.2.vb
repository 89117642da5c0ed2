' Form code that, on load, resets the status labels and fills the currency combo with the base
' currency. When prices may be shown in another currency, it also adds any non-empty alternate
' currencies, then loads the current set. Picking a category in cmbgastos rebuilds cmbconceptos
' through ListarGastos, or ListarFondosAt for funds, and stores the chosen numeric code in
' cmbgastos.Tag. The key handler blocks typing in that combo and sends focus onward on Enter.
Partial Public Class Recibos
    Inherits System.Windows.Forms.Form

    Private Sub Recibos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Location = New Point(2, 2)
        lblmonth.Text = ""
        lblstatus.Text = ""
        lblrefesp.Text = ""
        Label7.Text = "Monto en "
        Label4.Text = Mone.ToString
        cmbmoneda.Items.Clear()
        cmbmoneda.Items.Add(Mone.ToString)
        ' Alternates are added only when the flag is True and their text is non-empty, so the list
        ' holds one to three entries.
        If PvpEnOtraMOneda = True Then
            If Mone1.ToString <> "" Then
                cmbmoneda.Items.Add(Mone1.ToString)
            End If

            If Mone2.ToString <> "" Then
                cmbmoneda.Items.Add(Mone2.ToString)
            End If

        End If

        ' Selects the base currency by text after the list has been rebuilt.
        cmbmoneda.Text = Mone.ToString
        Label19.Text = "Total Fondos " + Mone.ToString
        Label23.Text = "T. Administrativos " + Mone.ToString
        date1.Value = Today.Date
        GetelConjunto(IdCjtoActual)
    End Sub
    Private Sub Add_nameTipo()
        cmbgastos.Items.Clear()
        cmbgastos.Items.Add("Gastos Generales") '0
        cmbgastos.Items.Add("Gastos Individuales") '1
        cmbgastos.Items.Add("Gastos Administrativos")
        cmbgastos.Items.Add("Ingresos Generales") '2
        cmbgastos.Items.Add("Ingresos Individuales") '3
        cmbgastos.Items.Add("Cuotas Especiales") '4
        cmbgastos.Items.Add("Comentarios") '5
        cmbgastos.Items.Add("Fondos")

    End Sub
    Private Sub Add_Conceptos()
        cmbconceptos.Items.Clear()
        cmbconceptos.Text = ""
        txtmonto.Enabled = True
        ' Matching is by text, not list index, so item order does not set the code. For example,
        ' "Cuotas Especiales" calls ListarGastos(4) and sets Tag 4, "Fondos" sets Tag 9, and
        ' "Gastos Administrativos" uses 91.
        If cmbgastos.Text = "Gastos Generales" Then
            ListarGastos(0)
            cmbgastos.Tag = 0
        ElseIf cmbgastos.Text = "Gastos Individuales" Then
            ListarGastos(1)
            cmbgastos.Tag = 1
        ElseIf cmbgastos.Text = "Ingresos Generales" Then
            ListarGastos(2)
            cmbgastos.Tag = 2
        ElseIf cmbgastos.Text = "Ingresos Individuales" Then
            ListarGastos(3)
            cmbgastos.Tag = 3
        ElseIf cmbgastos.Text = "Cuotas Especiales" Then
            ListarGastos(4)
            cmbgastos.Tag = 4
        ElseIf cmbgastos.Text = "Comentarios" Then
            ' Comments carry no amount, so it is forced to 0 and locked; the other branches rely
            ' on the earlier re-enable.
            txtmonto.Enabled = False
            txtmonto.Text = 0
            ListarGastos(5)
            cmbgastos.Tag = 5
        ElseIf cmbgastos.Text = "Fondos" Then
            ListarFondosAt()
            cmbgastos.Tag = 9
        ElseIf cmbgastos.Text = "Gastos Administrativos" Then
            ListarGastos(91)
            cmbgastos.Tag = 91
        End If
    End Sub

    Private Sub cmbgastos_GotFocus(sender As Object, e As System.EventArgs) Handles cmbgastos.GotFocus
        My.Computer.Clipboard.Clear()
    End Sub
    Private Sub cmbgastos_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgastos.KeyPress

        ' Any key but Return is cancelled by blanking KeyChar, so only list selection changes the
        ' combo. Return skips the blanking, and since Keys.Return equals Keys.Enter, focus moves
        ' on.
        Select Case e.KeyChar
            Case ChrW(Keys.Return)
                GoTo mysalir
            Case Else
        End Select
        e.KeyChar = ""
mysalir:
        If e.KeyChar = ChrW(Keys.Enter) Then
            cmbconceptos.Focus()
        End If
    End Sub
    Private Sub cmbgastos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbgastos.SelectedIndexChanged
        ' Index changes made while the combo is unfocused, such as programmatic ones, do not
        ' rebuild the concepts.
        If Not cmbgastos.Focused Then Return
        Add_Conceptos()
    End Sub
    ''' <summary>
    ''' Enables or disables the detail and amount boxes together.
    ''' </summary>
    Private Sub LocyFound(truep As Boolean)
        txtdetalles.Enabled = truep
        txtmonto.Enabled = truep
    End Sub
End Class
