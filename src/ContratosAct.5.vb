' This form code exports, prints, previews, turns into PDF and emails the contents of two grids:
' db1 holds the contract list and DbRecip holds the installment receipts of one contract.
' Imprimirtodos chooses the report by a mode number. Modes 0 and 1 send a grid with per-column
' layout arrays, and mode 2 sends a single receipt built from tab-joined label texts. The pay,
' payment-method and delete actions work on the selected DbRecip rows Selinicio to Selfin, counted
' by Selmax. Each of them refuses to run while cmdsalvar is enabled or while lblselos reads
' "Ninguna". Emailing writes the receipt PDF under RutaLocal, looks up the address with
' GetEmailPropOrInquilino, and fills the enviarcorreo dialog.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class ContratosAct
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Exports the contract grid db1. The fourth argument of ExportarReporteS is an empty header
    ''' string, and its True or False result picks the message. Any exception, including one from
    ''' the dialog, ends the handler without a message.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        If db1.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim guarda As New SaveFileDialog
        guarda.Title = "Exportar Listado de Contratos"
        guarda.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        Try
            If guarda.ShowDialog = DialogResult.OK Then
                If ExportarReporteS(db1, "Lista de Contratos (" & NombreCjto.ToString() & ")", guarda.FileName, "") Then
                    MsgBox("¡Listado Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
                Else
                    MsgBox("Imposible Exportar archivo", MsgBoxStyle.Exclamation, "No Encontrado")
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both Button2 and cmdprint. It prints the contract list in mode 0 with
    ''' iNorma True, and does nothing when db1 is empty.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, cmdprint.Click
        If db1.Rows.Count = 0 Then
            Exit Sub
        End If
        Imprimirtodos(0, True)

    End Sub

    ''' <summary>
    ''' Mode i picks the report: 0 is the contract list from db1, 1 is the installment list from
    ''' DbRecip, and 2 is the currently shown receipt. Any other value does nothing. The print
    ''' commands pass iNorma True and the preview button passes False, and the value is handed
    ''' unchanged to MadeReportPrinted or ReciboDePublicidad.
    ''' </summary>
    Public Sub Imprimirtodos(ByVal i As Short, ByVal iNorma As Boolean)
        Dim iconta, iMasLeft, iMasRight As Integer
        Dim IsRightCol As Integer()
        Dim inicio As Boolean = False
        Dim iShowColumPrint, iAnchoColumShowPrint, iAnchoColumShowPrint2, iAnchoColumShowPrint3 As Integer()
        Dim newTextPrint As String()

        Dim ReportSend As New OpcionPrint
        If i = 0 Then
            ' Each array holds eight entries, one per printed column 0 to 7. iAnchoColumShowPrint2
            ' is the first width list shifted right by one with a leading 0, so 50, 250, … becomes
            ' 0, 50, 250, …. Only column 7 is flagged right-aligned, and lblinmuebles text is
            ' placed under column 1.
            iShowColumPrint = New Integer() {0, 1, 2, 3, 4, 5, 6, 7}
            iAnchoColumShowPrint = New Integer() {50, 250, 70, 70, 70, 70, 100, 100}
            iAnchoColumShowPrint2 = New Integer() {0, 50, 250, 70, 70, 70, 70, 100}
            IsRightCol = New Integer() {0, 0, 0, 0, 0, 0, 0, 1}
            newTextPrint = New String() {"", lblinmuebles.Text, "", "", "", "", "", ""}

            iAnchoColumShowPrint3 = New Integer() {100, 50, 250, 70, 70, 70, 70, 100}

            ' The row argument is the last row index, RowCount - 1, not the row count.
            ReportSend.MadeReportPrinted(iNorma, db1, (db1.RowCount - 1), "Listado de Contratos ", NombreCjto.ToString(), 7, 8, False, iShowColumPrint,
                                         iAnchoColumShowPrint, iAnchoColumShowPrint2, IsRightCol, newTextPrint, iAnchoColumShowPrint3, 0, False)
        ElseIf i = 1 Then

            iShowColumPrint = New Integer() {0, 1, 2, 3, 4, 5, 6, 7}
            iAnchoColumShowPrint = New Integer() {100, 100, 100, 100, 100, 100, 150, 80}
            iAnchoColumShowPrint2 = New Integer() {0, 100, 100, 100, 100, 100, 100, 150}
            ' Columns 3, 4 and 5 are flagged right-aligned. These are the numeric columns that
            ' tlpagar adds up, and newTextPrint places lto1, lto2 and lto3 under them.
            IsRightCol = New Integer() {0, 0, 0, 1, 1, 1, 0, 0}
            newTextPrint = New String() {"", lt1.Text & " " & lto1.Text, "", lto1.Text, lto2.Text, lto3.Text, "", ""}

            iAnchoColumShowPrint3 = New Integer() {0, 100, 100, 100, 100, 100, 100, 150}
            ReportSend.MadeReportPrinted(iNorma, DbRecip, (DbRecip.RowCount - 1), "Listado de Cuotas del Contrato " & lblncontrato.Text,
                                         "Espacio " & lblespacio.Text, 7, 8, False, iShowColumPrint,
                                         iAnchoColumShowPrint, iAnchoColumShowPrint2, IsRightCol, newTextPrint, iAnchoColumShowPrint3, 0, False)
        ElseIf i = 2 Then
            'RECIBO
            Dim Bookp As New Impresiones
            Dim xdatesHdr, xdatesDet As String
            ' The header has five fields, each followed by a tab: receipt number, period and the
            ' three receipt amount texts. The detail line has 17 fields, with an empty field
            ' before the contract status because of the doubled tab. tlpdf1 and tlsend1 build the
            ' same two strings, so a change to field order must be made in all three places.
            xdatesHdr = lbllastrecibo.Text & vbTab & lblperrecibo.Text & vbTab & txtdrecib.Text & vbTab & txtpagrecib.Text & vbTab & txtsaldorecib.Text & vbTab
            xdatesDet = lblncontrato.Text & vbTab & lblnameinquilino.Text & vbTab & lblrifinquilino.Text & vbTab & lblispropiet.Text & vbTab & lblidinquilino.Text & vbTab &
                                        lblespacio.Text & vbTab & lbldimenespacio.Text & vbTab & lblidespacio.Text & vbTab & lblespaciocjto.Text & vbTab &
                                        txtdesde.Text & vbTab & txthasta.Text & vbTab & lblcuotas.Text & vbTab & cmbcobra.Text & vbTab & txtvaloropor.Text & vbTab &
                                        lblsimbolo.Text & vbTab & vbTab & lblstatuscontr.Text
            Bookp.ReciboDePublicidad(0, iNorma, xdatesHdr, xdatesDet, Mone.ToString(), lbltasacambioroiginal.Text)

        End If

    End Sub

    ''' <summary>
    ''' Records payment of the selected receipts. It runs only when nothing is being edited, a
    ''' selection exists, and Seldonde is 1. It hands the totals and labels to PreparaCtrlPagoCobro.
    ''' </summary>
    Private Sub tlpagar_Click(sender As Object, e As EventArgs) Handles tlpagar.Click
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        If lblselos.Text = "Ninguna" Then
            Exit Sub
        End If
        If Seldonde <> 1 Then
            Exit Sub
        End If
        Dim IdProxOper As Double
        Dim montototal, dpagos, dcontado As Double

        If Selmax = 0 Then
            MsgBox("¡No se ha seleccionado ningun Registro!", MsgBoxStyle.Exclamation, "Sin selección activa")
            Exit Sub
        End If
        ' The button is disabled before the work starts so it cannot be clicked twice.
        tlpagar.Enabled = False

        Dim Ctos, txtctrl, saldotimeist, alquiel, P, Drela, concepto, detrecib As String
        detrecib = ""
        Dim i As Integer
        ' Columns 5, 4 and 3 of each selected row are added into montototal, dpagos and dcontado,
        ' and the column 1 values are joined with "~". For example, rows 2 to 4 with column 5
        ' values 100, 150 and 50 give montototal 300, and detrecib ends with a trailing "~".
        For i = Selinicio To Selfin
            montototal = montototal + CDbl(DbRecip.Item(5, i).Value)
            dpagos = dpagos + CDbl(DbRecip.Item(4, i).Value)
            dcontado = dcontado + CDbl(DbRecip.Item(3, i).Value)

            detrecib = detrecib & DbRecip.Item(1, i).Value & "~"
        Next
        ' A single receipt uses its own number and its column 2 text. A range is labelled
        ' "first-last", for example "7-9" with Selmax 3, and the period becomes "Varios Periodos".
        If Selmax = 1 Then
            Ctos = DbRecip.Item(1, Selfin).Value
            P = DbRecip.Item(2, Selfin).Value
            concepto = "Pago Recibo Unico # " & Ctos
        Else
            Ctos = DbRecip.Item(1, Selinicio).Value & "-" & DbRecip.Item(1, Selfin).Value
            P = "Varios Periodos"
            concepto = "Pago Combinado de (" & Selmax & ") Recibos # " & Ctos
        End If
        PreparaCtrlPagoCobro(11, Selmax, montototal, concepto, detrecib, Ctos, P, dpagos, dcontado, 0, True,
                             Val(lblncontrato.Text), Val(lblidcjtoespacio.Text), "")

        tlpagar.Enabled = False
        ' Resetting lblselos to "Ninguna" makes the guards above block a repeat payment until a
        ' new selection is made.
        lblselos.Text = "Ninguna"

    End Sub

    Private Sub ImprimirReciboSeleccionadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirReciboSeleccionadoToolStripMenuItem.Click
        'Recibo Seleccionado
        If Val(lbllastrecibo.Text) = 0 Then
            Exit Sub
        End If
        Imprimirtodos(2, True) '2=recibo
    End Sub

    Private Sub ImprimirListadoDeRecibosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirListadoDeRecibosToolStripMenuItem.Click
        If DbRecip.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Prints the installment list in mode 1. It requires at least one row in DbRecip.
        Imprimirtodos(1, True)
    End Sub

    Private Sub ExportarListadoDeRecibosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarListadoDeRecibosToolStripMenuItem.Click
        If DbRecip.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim guarda As New SaveFileDialog
        guarda.Title = "Exportar Listado de Cuotas del contrato " & lblncontrato.Text
        guarda.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        Try
            If guarda.ShowDialog = DialogResult.OK Then
                ' The extra header holds two tab-separated lines, first lt1 to lt4 and then lto1
                ' to lto4, with a trailing tab on each.
                If ExportarReporteS(DbRecip, "Lista de Cuotas del Contrato (" & lblncontrato.Text & ")", guarda.FileName, lt1.Text & vbTab & lt2.Text & vbTab & lt3.Text & vbTab & lt4.Text & vbTab & vbNewLine & lto1.Text & vbTab & lto2.Text & vbTab & lto3.Text & vbTab & lto4.Text & vbTab) Then
                    MsgBox("¡Listado Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
                Else
                    MsgBox("Imposible Exportar archivo", MsgBoxStyle.Exclamation, "No Encontrado")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This is the preview counterpart of the receipt print: mode 2 with iNorma False.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles tlpreview.Click
        If Val(lbllastrecibo.Text) = 0 Then
            Exit Sub
        End If
        Imprimirtodos(2, False) '2=recibo
    End Sub

    Private Sub DbRecip_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DbRecip.CellContentClick

    End Sub

    ''' <summary>
    ''' Saves the shown receipt as a PDF at the chosen path. The success message appears only when
    ''' PDFReciboPublicity returns True, and exceptions end the handler without a message.
    ''' </summary>
    Private Sub tlpdf1_Click(sender As Object, e As EventArgs) Handles tlpdf1.Click
        If Val(lbllastrecibo.Text) = 0 Then
            Exit Sub
        End If

        Dim guarda As New SaveFileDialog
        guarda.Title = "Exportar Recibo en Formato PDF"
        guarda.Filter = "Archivo PDF(*.pdf) |*.pdf"
        Try
            If guarda.ShowDialog = DialogResult.OK Then
                Dim bbook As New dPdf

                Dim xdatesHdr, xdatesDet As String
                xdatesHdr = lbllastrecibo.Text & vbTab & lblperrecibo.Text & vbTab & txtdrecib.Text & vbTab & txtpagrecib.Text & vbTab & txtsaldorecib.Text & vbTab
                xdatesDet = lblncontrato.Text & vbTab & lblnameinquilino.Text & vbTab & lblrifinquilino.Text & vbTab & lblispropiet.Text & vbTab & lblidinquilino.Text & vbTab &
                                        lblespacio.Text & vbTab & lbldimenespacio.Text & vbTab & lblidespacio.Text & vbTab & lblespaciocjto.Text & vbTab &
                                        txtdesde.Text & vbTab & txthasta.Text & vbTab & lblcuotas.Text & vbTab & cmbcobra.Text & vbTab & txtvaloropor.Text & vbTab &
                                        lblsimbolo.Text & vbTab & vbTab & lblstatuscontr.Text

                If bbook.PDFReciboPublicity(guarda.FileName, xdatesHdr, xdatesDet, Mone.ToString(), lbltasacambioroiginal.Text) Then
                    MsgBox("Archivo Exportado Satisfactoriamente", MsgBoxStyle.Information, "Proceso Satisfactorio")
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Builds the receipt PDF in RutaLocal\Docs_Send and opens enviarcorreo prefilled with the
    ''' recipient, subject, file path and body. The dialog opens only if the PDF was produced.
    ''' </summary>
    Private Sub tlsend1_Click(sender As Object, e As EventArgs) Handles tlsend1.Click
        If Val(lbllastrecibo.Text) = 0 Then
            Exit Sub
        End If
        '****Snd correo -- debe estar configurado el Envio
        Dim xpropcorreo As String = GetEmailPropOrInquilino(Val(lblidinquilino.Text), lblispropiet.Text)
        If xpropcorreo = "" Then
            MsgBox("¡El Inquilino no tiene correo registrado!", MsgBoxStyle.Exclamation, "Inquilino sin correo")
            Exit Sub
        End If
        ' The folder is created only when it is missing. RutaLocal is joined directly to
        ' "Docs_Send\", so it must already end with a path separator.
        If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Docs_Send\") Then
        Else
            My.Computer.FileSystem.CreateDirectory(RutaLocal.ToString & "Docs_Send\")
        End If
        ' The number joins the receipt number, tenant id, contract number and period with "-" and
        ' "/" removed. For example, receipt "12", tenant "5", contract "30" and period "3-4/9"
        ' give "12530349", which names the file and appears in the subject and body.
        Dim xnro As String = lbllastrecibo.Text & lblidinquilino.Text & lblncontrato.Text & Replace(Replace(lblperrecibo.Text, "-", "", , , vbBinaryCompare), "/", "", , , vbBinaryCompare)

        Dim dire As String = RutaLocal.ToString & "Docs_Send\" & "Recibo_Alq_Espacios_" & xnro & ".pdf"
        Try
            Dim bookFic As New dPdf
            Dim xdatesHdr, xdatesDet As String
            xdatesHdr = lbllastrecibo.Text & vbTab & lblperrecibo.Text & vbTab & txtdrecib.Text & vbTab & txtpagrecib.Text & vbTab & txtsaldorecib.Text & vbTab
            xdatesDet = lblncontrato.Text & vbTab & lblnameinquilino.Text & vbTab & lblrifinquilino.Text & vbTab & lblispropiet.Text & vbTab & lblidinquilino.Text & vbTab &
                                        lblespacio.Text & vbTab & lbldimenespacio.Text & vbTab & lblidespacio.Text & vbTab & lblespaciocjto.Text & vbTab &
                                        txtdesde.Text & vbTab & txthasta.Text & vbTab & lblcuotas.Text & vbTab & cmbcobra.Text & vbTab & txtvaloropor.Text & vbTab &
                                        lblsimbolo.Text & vbTab & vbTab & lblstatuscontr.Text

            If bookFic.PDFReciboPublicity(dire, xdatesHdr, xdatesDet, Mone.ToString(), lbltasacambioroiginal.Text) Then
                enviarcorreo.txtrecip.Text = xpropcorreo
                enviarcorreo.TextBox1.Text = "Recibo de Cuota por Alquiler de Espacios Nro. " & xnro & ", Periodo " & lblperrecibo.Text & " " & NombreCjto.ToString()
                ' TextBox2 receives the full path of the PDF just written.
                enviarcorreo.TextBox2.Text = dire
                enviarcorreo.TextBox3.Text = "Apreciado Sr(a). " & lblnameinquilino.Text & " - " & lblrifinquilino.Text & vbNewLine & vbNewLine &
                                             "Enviamos ANEXO Recibo de Cuota por Alquiler de Espacios  nro. " & xnro & vbNewLine &
                                             "Correspondiente al Periodo " & lblperrecibo.Text & vbNewLine &
                                             lblespacio.Text & " - " & lbldimenespacio.Text & vbNewLine &
                                             "Contrato Nro. " & lblncontrato.Text & " con Vigencia desde el " & txtdesde.Value & " hasta el " & txthasta.Value & vbNewLine &
                                             "Por un Monto de " & Mone.ToString() & " " & txtsaldorecib.Text

                ' Focus goes to the recipient box before the modal ShowDialog opens.
                enviarcorreo.txtrecip.Focus()
                enviarcorreo.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns the email column of one owner or tenant by numeric id. Ywhois exactly equal to
    ''' "Propietario" reads propietarios.pccorreo, and any other value reads inquilinos.icorreo. The
    ''' function returns "" when the connection fails, no row is found, or the query throws. It uses
    ''' the shared MyData, MyCommand, MyAdapter and CoN objects.
    ''' </summary>
    Friend Function GetEmailPropOrInquilino(ByVal bfind As Integer, ByVal Ywhois As String) As String
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then
            GetEmailPropOrInquilino = ""
            Exit Function
        End If
        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim xemail As String = ""
        Dim SQL As String = "select pccorreo FROM propietarios where pcid=" & Val(bfind) & ";"
        Dim cmpasearch As String = "pccorreo"
        If Ywhois <> "Propietario" Then
            SQL = "select icorreo FROM inquilinos where iid=" & Val(bfind) & ";"
            cmpasearch = "icorreo"
        End If

        MyCommand.CommandText = SQL
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                ' Only the first matching row is read.
                xemail = MyData.Rows(0).Item(cmpasearch).ToString
                CN_Close(CoN)
            End If
            Return xemail
        Catch ex As Exception
            CN_Close(CoN)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Shows the payment methods recorded for the first selected receipt. PayProtocolDetails_open
    ''' receives the column 6 value and the last four characters of column 7 followed by a
    ''' backslash. An empty result ends the handler.
    ''' </summary>
    Private Sub tlmedios_Click(sender As Object, e As EventArgs) Handles tlmedios.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If lblselos.Text = "Ninguna" Then Exit Sub
        If Val(lbllastrecibo.Text) = 0 Then Exit Sub

        Dim svoucher As String = PayProtocolDetails_open(0, DbRecip.Item(6, Selinicio).Value, "PAG", Microsoft.VisualBasic.Right(DbRecip.Item(7, Selinicio).Value, 4) & "\")
        If svoucher = "" Then Exit Sub

        tlmedios.Enabled = False
        Try
            ' The voucher text must contain a "{" that splits it into two groups, each with at
            ' least ten "}"-separated parts. Fewer parts, or a non-numeric part in the first
            ' group, raise an exception and the handler ends silently.
            Dim sdat() As String = Split(svoucher, "{")
            Dim Datos1 = Split(sdat(0), "}")
            Dim Datos2 = Split(sdat(1), "}")
            ' The first group's texts are converted to Double by implicit conversion. The second
            ' group is kept as text and paired by position with the amounts.
            Dim Medios() As Double = {Datos1(0), Datos1(1), Datos1(2), Datos1(3), Datos1(4), Datos1(5), Datos1(6), Datos1(7), Datos1(8), Datos1(9)}
            Dim Detallemedio() As String = {Datos2(0), Datos2(1), Datos2(2), Datos2(3), Datos2(4), Datos2(5), Datos2(6), Datos2(7), Datos2(8), Datos2(9)}
            If RepFPagos.PrepararEspacio("Recibo Cuota " & lbllastrecibo.Text, Medios, Detallemedio) Then
                RepFPagos.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the unpaid receipts in the selected range after a Yes/No prompt and a confirmation
    ''' through Seguro.
    ''' </summary>
    Private Sub tlkillrecip_Click(sender As Object, e As EventArgs) Handles tlkillrecip.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If lblselos.Text = "Ninguna" Then Exit Sub
        If Seldonde <> 1 Then Exit Sub


        If Selmax = 0 Then
            MsgBox("¡No se ha seleccionado ningun Registro!", MsgBoxStyle.Exclamation, "Sin selección activa")
            Exit Sub
        End If
        ' The contract number is cut to 30 characters for the prompt.
        Dim res As String = MsgBox("¿Desea Eliminar estos (" & Selmax & ") Recibo(s) del Contrato (" & Microsoft.VisualBasic.Left(lblncontrato.Text, 30) & "...?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Recibos sin pagar")
        If res = MsgBoxResult.No Then
            Exit Sub
        End If

        ' HRespA is cleared first, so only a True left by Seguro lets the deletion proceed.
        HRespA = False
        Seguro(31, "Eliminar Recibos de Contrato " & lblncontrato.Text)
        If HRespA = True Then
            tlkillrecip.Enabled = False
            Dim i As Integer
            Dim contaErrores As Integer = 0
            For i = Selinicio To Selfin
                ' Only rows whose column 4 value is zero are deleted. Column 4 is the value
                ' tlpagar adds into dpagos, so rows that already have payments are skipped.
                If CDbl(DbRecip.Item(4, i).Value) = 0 Then
                    If CrearVarios("DELETE FROM hcuotas where hcontrato=" & Val(lblncontrato.Text) & " and hcuota=" & Val(DbRecip.Item(1, i).Value) & ";", 0) = True Then

                        ' The counter goes up each time CrearVarios returns True, so it counts
                        ' deleted rows. Any count above zero shows the success message.
                        contaErrores = contaErrores + 1
                    End If
                End If
            Next i

            If contaErrores > 0 Then
                MsgBox("¡Recibos de Contratos Sin pagar, Eliminados Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar recibos no pagados")
            Else
                MsgBox("¡No se pudieron eliminar todos los recibos, es probable que tengan un abono o pago previo!", MsgBoxStyle.Exclamation, "Error al eliminar")
            End If
            ' The receipts of the contract are reloaded so the grid drops the deleted rows.
            ListarRecibosCuotas(Val(lblncontrato.Text))
        End If
    End Sub
End Class
