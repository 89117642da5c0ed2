Public Class ReportesAll
    ' R_reportes escribe cada reporte en db1 y en los totales del pie de esta forma.
    Private rep As New R_reportes

    Private Sub ReportesAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
        If cmbreporte.SelectedIndex = -1 Then cmbreporte.SelectedIndex = 0
        If cmbcriterio.SelectedIndex = -1 Then cmbcriterio.SelectedIndex = 0
        If cmbperiodo.SelectedIndex = -1 Then cmbperiodo.Text = "MES ACTUAL"
    End Sub

    Private Sub ReportesAll_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub tlsalir_Click(sender As Object, e As EventArgs) Handles tlsalir.Click
        Me.Close()
    End Sub

    Private Sub cmbperiodo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbperiodo.SelectedIndexChanged
        ' Los periodos fijos toman la fecha de caja; EL DIA, MES y POR RANGO dejan elegir la fecha.
        Dim fcaja As Date = CDate(Main.lblfecaja.Text)
        Select Case cmbperiodo.Text
            Case "HOY", "MES ACTUAL", "AÑO ACTUAL" : date1.Value = fcaja
            Case "AYER" : date1.Value = fcaja.AddDays(-1)
            Case "MES ANTERIOR" : date1.Value = fcaja.AddMonths(-1)
            Case "AÑO ANTERIOR" : date1.Value = fcaja.AddYears(-1)
        End Select
        date1.Enabled = (cmbperiodo.Text = "EL DIA" Or cmbperiodo.Text = "MES" Or cmbperiodo.Text = "POR RANGO")
        date2.Enabled = (cmbperiodo.Text = "POR RANGO")
        If Not date2.Enabled Then date2.Value = date1.Value
    End Sub

    Private Sub tlver_Click(sender As Object, e As EventArgs) Handles tlver.Click
        ' Las fechas van en el formato corto con que el programa las guarda (como Main.lblfecaja).
        Dim f1 As String = date1.Value.ToShortDateString, f2 As String = date2.Value.ToShortDateString
        Dim hay As Boolean
        Select Case cmbreporte.SelectedIndex
            Case 0 : hay = rep.CargarPagos(IdCjtoActual, f1, f2, cmbperiodo.Text, cmbcriterio.Text, txtdetalle.Text)
            Case 1 : hay = rep.Inf_Seguridad(IdCjtoActual, f1, f2, cmbperiodo.Text)
            ' Los cheques se guardan por mes: recibidos (0) o emitidos (1) del mes de date1.
            Case 2, 3 : hay = rep.Inf_ChequesInt(Format(date1.Value, "MM-yyyy"), cmbreporte.SelectedIndex - 2)
            Case 4, 5 : hay = rep.Inf_EspecialesAll(IdCjtoActual, f1, f2, If(cmbreporte.SelectedIndex = 4, "+", "-"), cmbperiodo.Text)
        End Select
        lbltitulo.Text = cmbreporte.Text & " - " & cmbperiodo.Text & " (" & f1 & If(date2.Enabled, " al " & f2, "") & ")"
        If Not hay Then MsgBox("¡No hay movimientos de " & cmbreporte.Text & " en el periodo seleccionado!", vbInformation, "Reportes Generales")
    End Sub

    Private Sub tlexport_Click(sender As Object, e As EventArgs) Handles tlexport.Click
        If db1.Rows.Count = 0 Then Exit Sub
        Dim titulos() As Label = {lb1, lb2, lb3, lb4, lb5, lb6, lb7, lbfin}
        Dim datos() As Label = {lbe1, lbe2, lbe3, lbe4, lbe5, lbe6, lbe7, lbefin}
        Dim totales As String = ""
        For i As Integer = 0 To titulos.Length - 1
            If titulos(i).Text <> "" Then totales &= titulos(i).Text & vbTab & datos(i).Text & vbTab
        Next
        Dim guarda As New SaveFileDialog
        guarda.Title = "Exportar " & lbltitulo.Text
        guarda.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        If guarda.ShowDialog = Windows.Forms.DialogResult.OK Then
            If ExportarReporteS(db1, lbltitulo.Text, guarda.FileName, totales) Then
                MsgBox("¡Exportado satisfactoriamente!", vbInformation, "Exportar")
            Else
                MsgBox("Imposible Exportar archivo", vbExclamation, "No Encontrado")
            End If
        End If
    End Sub
End Class
