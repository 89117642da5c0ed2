' Turns the receipt selected in DbRecibos, or the first row of dbafect, into a line-item grid and
' passes it to printing, preview or PDF export. AddData rebuilds dbpersonal from the rows of db1,
' so each handler calls it first and only then reads dbpersonal. The handlers then pack the header
' fields into two tab-separated strings, taking the receipt grid's row from slrow1. Clonarinfo
' separately shows the amount typed in txtmonto, passed through PriceInDifMoneyUPS when the chosen
' currency differs from Mone.
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Public Class Recibos
    Inherits System.Windows.Forms.Form

    Private Sub tlprint1_Click(sender As Object, e As EventArgs) Handles tlprint1.Click
        If DbRecibos.RowCount = 0 Then Exit Sub
        ' Val returns 0 for blank or non-numeric text, so a row whose column 4 is empty stops here
        ' just like one holding 0.
        If Val(DbRecibos.Item(4, slrow1).Value) = 0 Then Exit Sub
        ' Column 4 becomes iinm, column 3 becomes idprop and column 5 becomes the percentage
        ' Lalicuo that AddData applies to shared amounts.
        AddData(Val(DbRecibos.Item(4, slrow1).Value), Val(DbRecibos.Item(3, slrow1).Value), DbRecibos.Item(5, slrow1).Value)

        ' AddData can leave the grid empty, for example when db1 has no rows, and then nothing is
        ' printed.
        If dbpersonal.RowCount = 0 Then Exit Sub
        Dim opcrep As New Impresiones
        ' The first string holds lblmonth, columns 0 to 5, lblgral in place of column 6, columns 7
        ' to 14, lblgral again and a trailing 0. The second joins the name with IDpais and
        ' RifCjto, then a 0, then the interest, mail, social and account labels.
        opcrep.ImprimirRecibos(0, True, dbpersonal, (lblmonth.Text & vbTab & DbRecibos.Item(0, slrow1).Value & vbTab & DbRecibos.Item(1, slrow1).Value & vbTab & DbRecibos.Item(2, slrow1).Value & vbTab & DbRecibos.Item(3, slrow1).Value & vbTab & DbRecibos.Item(4, slrow1).Value & vbTab & DbRecibos.Item(5, slrow1).Value & vbTab & lblgral.Text & vbTab & DbRecibos.Item(7, slrow1).Value & vbTab & DbRecibos.Item(8, slrow1).Value & vbTab & DbRecibos.Item(9, slrow1).Value & vbTab & DbRecibos.Item(10, slrow1).Value & vbTab & DbRecibos.Item(11, slrow1).Value & vbTab & DbRecibos.Item(12, slrow1).Value & vbTab & DbRecibos.Item(13, slrow1).Value & vbTab & DbRecibos.Item(14, slrow1).Value & vbTab & lblgral.Text & vbTab & 0), NombreCjto.ToString & " - (" & IDpais.ToString & " " & RifCjto.ToString & ")" & vbTab & 0 & vbTab & lblporint.Text & vbTab & lblmailcto.Text & vbTab & lblsocialnet.Text & vbTab & Lblnroctacjto.Text, Mone.ToString, lblmtasacambiomain.Text)

    End Sub

    ''' <summary>
    ''' Builds one output row per db1 row, chosen by the type code in db1 column 2 and the amount in
    ''' column 1. Costo A gets the full amount and Costo B the share, both formatted by My_Formati
    ''' with decTot decimals.
    ''' </summary>
    Private Sub AddData(iinm As Integer, idprop As Integer, Lalicuo As Double)
        ' Clearing a DataGridView's columns also drops its rows, so each call starts from an empty
        ' grid.
        dbpersonal.Columns.Clear()
        dbpersonal.Columns.Add(0, "ID")
        dbpersonal.Columns.Add(1, "Detalle")
        dbpersonal.Columns.Add(2, "Costo A")
        dbpersonal.Columns.Add(3, "Costo B")
        dbpersonal.Columns.Add(4, "Caso")
        dbpersonal.Columns.Add(5, "valor")
        SumarRecibos()
        ' Number of rows in dbafect, used only as the divisor for type 9 rows that are split
        ' evenly.
        Dim valadic As Double = dbafect.RowCount
        For f As Integer = 0 To db1.Rows.Count - 1
            Dim sl As Integer = 0
            Dim ivalid As Boolean = True
            Dim sl1 As String = ""
            Dim sl2 As String = ""
            ' Type 0 shows the full amount and its percentage share: 1000 with Lalicuo 2.5 gives
            ' 25.
            If Val(db1.Item(2, f).Value) = 0 Then ' mano de obra
                If IsNumeric(db1.Item(1, f).Value) Then
                    sl1 = My_Formati(db1.Item(1, f).Value, decTot, 1)
                    sl2 = My_Formati((CDbl(db1.Item(1, f).Value) * Lalicuo / 100), decTot, 1)
                End If
            ElseIf Val(db1.Item(2, f).Value) = 1 Then ' egresos directos
                ' Direct rows belong only to the unit whose ID is in column 5. For any other unit
                ' ivalid is cleared and the row is skipped, so the zero strings below are never
                ' shown.
                If Val(db1.Item(5, f).Value) = iinm Then
                    If IsNumeric(db1.Item(1, f).Value) Then
                        sl1 = ""
                        sl2 = My_Formati((db1.Item(1, f).Value), decTot, 1)
                        ' Caso 1 marks a row whose whole amount goes in Costo B.
                        sl = 1
                    End If
                Else
                    ivalid = False
                    sl1 = My_Formati(0, decTot, 1)
                    sl2 = My_Formati(0, decTot, 1)
                End If
            ElseIf Val(db1.Item(2, f).Value) = 2 Then ' cuota parte
                ' Type 2 calls CDbl without an IsNumeric check, so a non-numeric amount throws
                ' here.
                sl1 = "(" & My_Formati((db1.Item(1, f).Value), decTot, 1) & ")"
                sl2 = "(" & My_Formati((CDbl(db1.Item(1, f).Value) * Lalicuo / 100), decTot, 1) & ")"
            ElseIf Val(db1.Item(2, f).Value) = 3 Then ' INGRESO DIRECTos

                ' Same unit matching as type 1, with the amount shown in parentheses.
                If Val(db1.Item(5, f).Value) = iinm Then
                    If IsNumeric(db1.Item(1, f).Value) Then
                        sl1 = ""
                        sl2 = "(" & My_Formati((db1.Item(1, f).Value), decTot, 1) & ")"
                        sl = 1
                    End If
                Else
                    ivalid = False
                    sl1 = My_Formati(0, decTot, 1)
                    sl2 = My_Formati(0, decTot, 1)
                End If
            ElseIf Val(db1.Item(2, f).Value) = 4 Then
                If IsNumeric(db1.Item(1, f).Value) Then
                    sl1 = My_Formati(db1.Item(1, f).Value, decTot, 1)
                    sl2 = My_Formati((CDbl(db1.Item(1, f).Value) * Lalicuo / 100), decTot, 1)
                End If
            ElseIf Val(db1.Item(2, f).Value) = 5 Then

                ' Type 5 rows carry only their description, with Caso 2.
                sl1 = ""
                sl2 = ""
                sl = 2
            ElseIf Val(db1.Item(2, f).Value) = 9 Then
                ' Subtype 1 or 3 in column 5 uses the percentage share. Any other subtype is split
                ' evenly by valadic, so 600 over 4 dbafect rows gives 150. With no dbafect rows,
                ' the Double division yields Infinity rather than an error.
                If Val(db1.Item(5, f).Value) = 1 Or Val(db1.Item(5, f).Value) = 3 Then
                    If IsNumeric(db1.Item(1, f).Value) Then
                        sl1 = My_Formati((db1.Item(1, f).Value), decTot, 1)
                        sl2 = My_Formati((CDbl(db1.Item(1, f).Value) * Lalicuo / 100), decTot, 1)
                    End If
                Else
                    If IsNumeric(db1.Item(1, f).Value) Then
                        sl1 = My_Formati((db1.Item(1, f).Value), decTot, 1)
                        sl2 = My_Formati((CDbl(db1.Item(1, f).Value) / valadic), decTot, 1)
                    End If

                End If
            ElseIf Val(db1.Item(2, f).Value) = 91 Then
                ' Same share as type 0, but with no numeric check, so non-numeric text throws.
                sl1 = My_Formati((db1.Item(1, f).Value), decTot, 1)
                sl2 = My_Formati((CDbl(db1.Item(1, f).Value) * Lalicuo / 100), decTot, 1)
            End If
            ' Unmatched type codes still add a row, with empty amounts and Caso 0. The raw type
            ' code is kept in valor.
            If ivalid = True Then dbpersonal.Rows.Add(db1.Item(6, f).Value, db1.Item(0, f).Value, sl1, sl2, sl, db1.Item(2, f).Value)

        Next

    End Sub

    ''' <summary>
    ''' Same as tlprint1_Click except that it passes False as the second argument of
    ''' ImprimirRecibos.
    ''' </summary>
    Private Sub tlsee1_Click(sender As Object, e As EventArgs) Handles tlsee1.Click
        If DbRecibos.RowCount = 0 Then Exit Sub
        If Val(DbRecibos.Item(4, slrow1).Value) = 0 Then Exit Sub
        AddData(Val(DbRecibos.Item(4, slrow1).Value), Val(DbRecibos.Item(3, slrow1).Value), DbRecibos.Item(5, slrow1).Value)

        If dbpersonal.RowCount = 0 Then Exit Sub
        Dim opcrep As New Impresiones
        opcrep.ImprimirRecibos(0, False, dbpersonal, (lblmonth.Text & vbTab & DbRecibos.Item(0, slrow1).Value & vbTab & DbRecibos.Item(1, slrow1).Value & vbTab & DbRecibos.Item(2, slrow1).Value & vbTab & DbRecibos.Item(3, slrow1).Value & vbTab & DbRecibos.Item(4, slrow1).Value & vbTab & DbRecibos.Item(5, slrow1).Value & vbTab & lblgral.Text & vbTab & DbRecibos.Item(7, slrow1).Value & vbTab & DbRecibos.Item(8, slrow1).Value & vbTab & DbRecibos.Item(9, slrow1).Value & vbTab & DbRecibos.Item(10, slrow1).Value & vbTab & DbRecibos.Item(11, slrow1).Value & vbTab & DbRecibos.Item(12, slrow1).Value & vbTab & DbRecibos.Item(13, slrow1).Value & vbTab & DbRecibos.Item(14, slrow1).Value & vbTab & lblgral.Text & vbTab & 0), NombreCjto.ToString & " - (" & IDpais.ToString & " " & RifCjto.ToString & ")" & vbTab & 0 & vbTab & lblporint.Text & vbTab & lblmailcto.Text & vbTab & lblsocialnet.Text & vbTab & Lblnroctacjto.Text, Mone.ToString, lblmtasacambiomain.Text)

    End Sub
    Private Sub date1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles date1.KeyPress
        ' Pressing Enter in the date field runs the same action as the GO button.
        If e.KeyChar = ChrW(13) Then
            btnGO.PerformClick()

        End If
    End Sub
    Private Sub txtmonto_TextChanged(sender As Object, e As EventArgs) Handles txtmonto.TextChanged
        ' Recomputed on every text change, so lblclon follows the typed amount.
        Clonarinfo()

    End Sub
    Public Sub Clonarinfo()
        Dim M As Double = 0
        ' Non-numeric or empty text leaves M at 0.
        If IsNumeric(txtmonto.Text) Then M = txtmonto.Text
        ' No conversion happens when the selected currency is already Mone. Otherwise the rate is
        ' looked up by the currency name in cmbmoneda.
        If cmbmoneda.Text <> Mone.ToString Then
            M = PriceInDifMoneyUPS(M, DevMonedaValorcambioDBL(cmbmoneda.Text))
        End If
        lblclon.Text = My_Formati(M, decTot, 1)
    End Sub
    Private Sub ToolStripButton2_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Uses only the first dbafect row: column 5 as iinm, column 6 as idprop and column 3 as
        ' the percentage.
        If db1.RowCount = 0 Or dbafect.RowCount = 0 Then Exit Sub

        AddData(Val(dbafect.Item(5, 0).Value), Val(dbafect.Item(6, 0).Value), dbafect.Item(3, 0).Value)
        Dim ivaladic As Double = CalcularCostoporAfecto(Val(dbafect.Item(5, 0).Value), dbafect.Item(3, 0).Value)
        ' These labels are converted implicitly, so non-numeric text in lblgral or lblce throws.
        Dim ivaladic1 As Double = lblgral.Text
        Dim ivaladic2 As Double = lblce.Text

        Dim ivaladic4 As Double = 0
        ' And evaluates both operands, so column 4 must convert to Double even when lblinteres is
        ' 0. Interest is added only when column 7 exceeds lblinteres: an amount of 200 with
        ' lblporint at 3 adds 6.
        If Val(lblinteres.Text) > 0 And CDbl(dbafect.Item(4, 0).Value) > 0 Then
            If Val(dbafect.Item(7, 0).Value) > Val(lblinteres.Text) Then
                ivaladic4 = CDbl(dbafect.Item(4, 0).Value) * CDbl(lblporint.Text) / 100
            End If
        End If
        Dim opcrep As New Impresiones
        ' Here the header amounts are computed instead of read from DbRecibos. The second string
        ' carries NombreCjto without the IDpais and RifCjto part.
        opcrep.ImprimirRecibos(0, False, dbpersonal, (lblmonth.Text & vbTab & "XXXXX" & vbTab & dbafect.Item(0, 0).Value & vbTab & dbafect.Item(1, 0).Value & vbTab & dbafect.Item(6, 0).Value & vbTab & dbafect.Item(5, 0).Value & vbTab & dbafect.Item(3, 0).Value & vbTab & My_Formati(ivaladic1, decTot, 1) & vbTab & My_Formati(ivaladic2, decTot, 1) & vbTab & 0 & vbTab & My_Formati(dbafect.Item(4, 0).Value, decTot, 1) & vbTab & My_Formati(ivaladic4, decTot, 1) & vbTab & My_Formati(ivaladic, decTot, 1) & vbTab & 0 & vbTab & 0 & vbTab & 0 & vbTab & lblgral.Text & vbTab & 0), NombreCjto.ToString & vbTab & 0 & vbTab & lblporint.Text & vbTab & lblmailcto.Text & vbTab & lblsocialnet.Text & vbTab & Lblnroctacjto.Text, Mone.ToString, lblmtasacambiomain.Text)
    End Sub


    Private Sub tlpdf1_Click(sender As Object, e As EventArgs) Handles tlpdf1.Click
        ' Export is allowed only while lblstatus reads Cerrado.
        If lblstatus.Text <> "Cerrado" Then Exit Sub
        If DbRecibos.RowCount = 0 Then Exit Sub
        If Val(DbRecibos.Item(4, slrow1).Value) = 0 Then Exit Sub
        AddData(Val(DbRecibos.Item(4, slrow1).Value), Val(DbRecibos.Item(3, slrow1).Value), DbRecibos.Item(5, slrow1).Value)

        If dbpersonal.RowCount = 0 Then Exit Sub
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Title = "Exportar Recibo en Formato PDF"
        SaveFileDialog1.Filter = "Archivo PDF(*.pdf) |*.pdf"
        ' Only the dialog and the export are inside this Try; errors raised by AddData above are
        ' not caught here.
        Try
            ' Cancelling the dialog ends the handler without writing a file.
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                Dim ob As New dPdf
                ' The success message appears only when PDFRecibos returns True; any exception
                ' ends the export with an error message.
                If ob.PDFRecibos(SaveFileDialog1.FileName, dbpersonal, (lblmonth.Text & vbTab & DbRecibos.Item(0, slrow1).Value & vbTab & DbRecibos.Item(1, slrow1).Value & vbTab & DbRecibos.Item(2, slrow1).Value & vbTab & DbRecibos.Item(3, slrow1).Value & vbTab & DbRecibos.Item(4, slrow1).Value & vbTab & DbRecibos.Item(5, slrow1).Value & vbTab & lblgral.Text & vbTab & DbRecibos.Item(7, slrow1).Value & vbTab & DbRecibos.Item(8, slrow1).Value & vbTab & DbRecibos.Item(9, slrow1).Value & vbTab & DbRecibos.Item(10, slrow1).Value & vbTab & DbRecibos.Item(11, slrow1).Value & vbTab & DbRecibos.Item(12, slrow1).Value & vbTab & DbRecibos.Item(13, slrow1).Value & vbTab & DbRecibos.Item(14, slrow1).Value & vbTab & lblgral.Text & vbTab & 0), NombreCjto.ToString & " - (" & IDpais.ToString & " " & RifCjto.ToString & ")" & vbTab & 0 & vbTab & lblporint.Text & vbTab & lblmailcto.Text & vbTab & lblsocialnet.Text & vbTab & Lblnroctacjto.Text, Mone.ToString, lblmtasacambiomain.Text) Then
                    MsgBox("Archivo Exportado Satisfactoriamente", MsgBoxStyle.Information, "Proceso Satisfactorio")

                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
End Class
