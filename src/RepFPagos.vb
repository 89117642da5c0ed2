' Shows a breakdown of payment methods in the grid db1 and lets the user export or print it.
' PrepararEspacio fills the grid from an array of ten amounts and a matching array of detail
' strings. It adds a header row for each method with a positive amount, plus one row per detail
' record. Selecting a row by key or mouse stores its index in slrow, and validartr enables the
' receipt menu from that row's hidden column. Printing runs through imprimirAqui and
' InformeMedioPago, which share page1 and nFilaIni so the report can continue across pages.
Imports System.Drawing.Printing

Public Class RepFPagos

    ''' <summary>
    ''' Index of the row last selected by key or mouse. It is read by validartr and the receipt
    ''' handler, and stays 0 until a selection happens.
    ''' </summary>
    Dim slrow As Integer
    ''' <summary>
    ''' Page number passed to TituloReportes. It is reset to 1 before each print run.
    ''' </summary>
    Dim page1 As Integer = 1
    ''' <summary>
    ''' First grid row to draw on the next printed page. It is set when a page fills and reset to 0
    ''' before each run and after the last page.
    ''' </summary>
    Dim nFilaIni As Integer = 0

    Private Sub RepFPagos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub RepFPagos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tlmone.Text = Mone.ToString
    End Sub

    ''' <summary>
    ''' Slots 0 to 9 of ndatas are credit sale, cash, debit cards, credit cards, other payments,
    ''' other currencies, checks, credit balance, and two withholdings. Slots 2 to 6 of ndetalles
    ''' hold records separated by "|" with fields separated by "*". Any exception, such as fewer
    ''' than ten amounts or a record with too few fields, returns False and leaves the grid partly
    ''' filled.
    ''' </summary>
    Friend Function PrepararEspacio(ititul As String, ndatas() As Double, ndetalles() As String) As Boolean
        Me.Text = ititul
        db1.Columns.Clear()
        db1.Columns.Add(0, "ID")
        db1.Columns.Add(1, "Medio")
        db1.Columns.Add(2, "Monto " & Mone.ToString)
        db1.Columns.Add(3, "Extra ")
        db1.Columns(0).Width = 25
        db1.Columns(1).Width = 250
        db1.Columns(2).Width = 100
        db1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Hidden column that holds each card detail's extra field, which validartr uses to enable
        ' the receipt menu.
        db1.Columns(3).Visible = False
        db1.Rows.Clear()
        Try
            Dim nTotal As Integer = UBound(ndatas)
            ' A positive credit-sale amount lists only that row and skips every other method.
            If ndatas(0) > 0 Then
                db1.Rows.Add(0, "Venta a Crédito", My_Formati(ndatas(0), decTot, 1))
            Else
                If ndatas(1) > 0 Then db1.Rows.Add(1, "Efectivo", My_Formati(ndatas(1), decTot, 1))
                If ndatas(2) > 0 Then
                    db1.Rows.Add(2, "Tarjetas Débito", My_Formati(ndatas(2), decTot, 1))
                    db1(1, db1.RowCount - 1).Style.ForeColor = Drawing.Color.Blue
                    ' The loop stops at UBound-1, so the text after the last "|" is ignored. For
                    ' example, "A*10*r1*x*k|B*5*r2*y*m|" splits into three parts and only the
                    ' first two become rows.
                    Dim nA() As String = Split(ndetalles(2), "|")
                    For i = 0 To UBound(nA) - 1
                        Dim nB() As String = Split(nA(i), "*")
                        Dim nMonto As Double = 0
                        ' A non-numeric amount shows as 0. Card fields are 0 name, 1 amount, 2
                        ' reference, 3 extra text, and 4 the value stored in the hidden column.
                        If IsNumeric(nB(1)) Then nMonto = nB(1)
                        db1.Rows.Add("", nB(0) & " Ref: " & nB(2) & " " & nB(3), My_Formati(nMonto, decTot, 1), nB(4))
                    Next
                End If
                If ndatas(3) > 0 Then
                    db1.Rows.Add(3, "Tarjetas Crédito", My_Formati(ndatas(3), decTot, 1))
                    db1(1, db1.RowCount - 1).Style.ForeColor = Drawing.Color.Blue
                    Dim nA() As String = Split(ndetalles(3), "|")
                    For i = 0 To UBound(nA) - 1
                        Dim nB() As String = Split(nA(i), "*")
                        Dim nMonto As Double = 0
                        If IsNumeric(nB(1)) Then nMonto = nB(1)
                        db1.Rows.Add("", nB(0) & " Ref: " & nB(2) & " " & nB(3), My_Formati(nMonto, decTot, 1), nB(4))
                    Next
                End If

                If ndatas(4) > 0 Then
                    db1.Rows.Add(4, "Otros Pagos", My_Formati(ndatas(4), decTot, 1))
                    db1(1, db1.RowCount - 1).Style.ForeColor = Drawing.Color.Blue
                    Dim nA() As String = Split(ndetalles(4), "|")
                    For i = 0 To UBound(nA) - 1
                        Dim nB() As String = Split(nA(i), "*")
                        Dim nMonto As Double = 0
                        ' Other payments use a different layout: the amount is field 4, the label
                        ' is built from fields 5, 3, 1 and 0, and the hidden column is left empty
                        ' so these rows never enable the receipt menu.
                        If IsNumeric(nB(4)) Then nMonto = nB(4)
                        db1.Rows.Add("", nB(5) & " " & nB(3) & "- Ref: " & nB(1) & " Del " & nB(0), My_Formati(nMonto, decTot, 1), "")
                    Next
                End If
                If ndatas(5) > 0 Then
                    db1.Rows.Add(5, "Otras Monedas", My_Formati(ndatas(5), decTot, 1))
                    db1(1, db1.RowCount - 1).Style.ForeColor = Drawing.Color.Blue
                    Dim nA() As String = Split(ndetalles(5), "|")
                    For i = 0 To UBound(nA) - 1
                        Dim nB() As String = Split(nA(i), "*")
                        Dim nMonto As Double = 0
                        ' For other currencies, the amount is field 3. The label shows fields 1
                        ' and 0 and the rate in field 2.
                        If IsNumeric(nB(3)) Then nMonto = nB(3)
                        db1.Rows.Add("", "(" & nB(1) & " " & nB(0) & " x tasa " & nB(2) & Mone.ToString & ")", My_Formati(nMonto, decTot, 1), "")
                    Next
                End If
                If ndatas(6) > 0 Then
                    db1.Rows.Add(6, "Cheques", My_Formati(ndatas(6), decTot, 1))
                    db1(1, db1.RowCount - 1).Style.ForeColor = Drawing.Color.Blue
                    Dim nA() As String = Split(ndetalles(6), "|")
                    For i = 0 To UBound(nA) - 1
                        Dim nB() As String = Split(nA(i), "*")
                        Dim nMonto As Double = 0
                        ' For checks, the amount is field 2. The label shows the reference in
                        ' field 0 and field 1.
                        If IsNumeric(nB(2)) Then nMonto = nB(2)
                        db1.Rows.Add("", "Cheque - Ref: " & nB(0) & " - " & nB(1), My_Formati(nMonto, decTot, 1), "")
                    Next
                End If
                If ndatas(7) > 0 Then db1.Rows.Add(7, "Saldo a Favor", My_Formati(ndatas(7), decTot, 1))
                If ndatas(8) > 0 Then db1.Rows.Add(8, "Retenciones " & IVApais.ToString, My_Formati(ndatas(8), decTot, 1))
                If ndatas(9) > 0 Then db1.Rows.Add(9, "Retenciones ISLR", My_Formati(ndatas(9), decTot, 1))
            End If

            ' The total adds all ten amounts whatever rows were shown. With ndatas(0)=100 and
            ' ndatas(1)=20, only the credit row appears but the total is 120.
            Dim nTsuma As Double = 0
            For i = 0 To 9
                If IsNumeric(ndatas(i)) Then nTsuma += ndatas(i)
            Next
            tltotal.Text = My_Formati(nTsuma, decTot, 1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        Me.Close()
    End Sub

    Private Sub RepFPagos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        db1.Focus()
    End Sub

    ''' <summary>
    ''' Key and mouse both record the current row and then refresh the receipt menu state.
    ''' </summary>
    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        If db1.RowCount = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
        validartr()
    End Sub

    Private Sub db1_MouseUp(sender As Object, e As MouseEventArgs) Handles db1.MouseUp
        If db1.RowCount = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
        validartr()
    End Sub

    Private Sub ReciboDeTransacciónToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles tlrecibptrans.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' Warns when the selected row's hidden column is empty.
        If db1.Item(3, slrow).Value = "" Then
            MsgBox("¡No existen datos del recibo para imprimir!", MsgBoxStyle.Exclamation, "No hay Datos del Recibo")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Header rows are added with three values, so their hidden cell is Nothing, which VB compares
    ''' as equal to "". The menu is therefore enabled only for card detail rows with a non-empty
    ''' extra field.
    ''' </summary>
    Sub validartr()
        tlrecibptrans.Enabled = False
        If db1.Item(3, slrow).Value <> "" Then
            tlrecibptrans.Enabled = True
        End If
    End Sub

    Private Sub ListadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListadoToolStripMenuItem.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' Mode 0 prints in portrait. True sends it through the print dialog instead of the
        ' preview.
        imprimirAqui(0, True)
    End Sub

    Private Sub tlexport_Click(sender As Object, e As EventArgs) Handles tlexport.Click
        If db1.Rows.Count = 0 Then Exit Sub
        Dim SaveFD As New SaveFileDialog
        SaveFD.Title = "Exportar Detalles de Pagos / Cobros "
        SaveFD.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        If SaveFD.ShowDialog() = DialogResult.OK Then
            ' Adds a footer line after a newline, holding the totals label and the total separated
            ' by a tab.
            If ExportarReporteS(db1, Me.Text, SaveFD.FileName, vbNewLine & "TOTALES " & Mone.ToString & vbTab & tltotal.Text) Then
                MsgBox("¡Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
            Else
                MsgBox("Imposible Exportar archivo", MsgBoxStyle.Exclamation, "No Encontrado")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A mode other than 0 does nothing. iNorma chooses a direct print after the dialog (True) or a
    ''' preview (False). The counters are reset so each run starts at page 1, row 0.
    ''' </summary>
    Sub imprimirAqui(i As Short, iNorma As Boolean)
        Dim pgSetup1 As New PageSettings
        Dim PrintPreviewDialog1 As PrintPreviewDialog = New PrintPreviewDialog()
        Dim printDialog1 As PrintDialog = New PrintDialog()
        Dim printDocument1 As PrintDocument = New PrintDocument()
        printDialog1.UseEXDialog = True

        'Get the document
        Try
            printDocument1.DefaultPageSettings = pgSetup1
            printDialog1.Document = printDocument1
            page1 = 1
            nFilaIni = 0
            If i = 0 Then
                printDocument1.DefaultPageSettings.Landscape = False
                If iNorma = True Then
                    Dim DR As DialogResult = printDialog1.ShowDialog()
                    If DR = System.Windows.Forms.DialogResult.OK Then
                        ' The handler is attached to this run's document only, and that document
                        ' is disposed in Finally after Print or the preview returns.
                        AddHandler printDocument1.PrintPage, AddressOf InformeMedioPago
                        printDocument1.Print()
                    End If
                Else
                    AddHandler printDocument1.PrintPage, AddressOf InformeMedioPago
                    PrintPreviewDialog1.Document = printDocument1
                    PrintPreviewDialog1.ShowDialog()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            PrintPreviewDialog1.Dispose()
            printDialog1.Dispose()
            printDocument1.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per page. It draws the title block from TituloReportes and the caption, then grid
    ''' rows starting at nFilaIni until the page fills or the rows run out.
    ''' </summary>
    Private Sub InformeMedioPago(sender As Object, ev As PrintPageEventArgs)
        Dim ffont As New Font("Arial", 12, FontStyle.Bold)
        Dim fFont8 As New Font("Arial", 8, FontStyle.Bold)

        'Imprimir Título 
        Dim fY As Single = ev.MarginBounds.Top - 70
        Dim fXL As Single = 20
        'Print Linea por Linea
        Dim stringFormat As New StringFormat()
        Dim stringFormatR As New StringFormat(StringFormatFlags.NoClip)
        Dim stringFormatL As New StringFormat(StringFormatFlags.NoClip)
        stringFormatR.Alignment = StringAlignment.Center
        stringFormatL.Alignment = StringAlignment.Near
        stringFormat.Alignment = StringAlignment.Far
        Dim nImp As New Impresiones
        fY = nImp.TituloReportes(ev, fY, fXL, page1) + 10
        Dim rectPrintingComand As New Rectangle(fXL, fY, ev.MarginBounds.Width + 160, 20)
        ' Text is the form caption that PrepararEspacio set from ititul.
        ev.Graphics.DrawString("Informe de Medios de Pago " & Text, ffont, Brushes.Blue, rectPrintingComand, stringFormatR)

        fY += ffont.GetHeight(ev.Graphics) + 10

        For nnrow = nFilaIni To db1.Rows.Count - 1
            Dim nAncho As Integer = 50
            fFont8.Dispose()
            ' Rows with a positive ID, meaning method headers 1 to 9, get an 11-point bold font,
            ' 50 indent and 5 extra spacing. Detail rows have an empty ID and the credit-sale
            ' header has ID 0, so Val gives 0 and they use the 9-point style at 60.
            If Val(db1.Item(0, nnrow).Value) > 0 Then
                fXL = 50
                fFont8 = New Font("Arial", 11, FontStyle.Bold)
                nAncho = ev.MarginBounds.Width + 160
                fY += 5
            Else
                fXL = 60
                fFont8 = New Font("Arial", 9, FontStyle.Regular)
                nAncho = ev.MarginBounds.Width + 100
            End If
            ' The check nnrow > nFilaIni makes each page draw at least one row, so a row taller
            ' than the page cannot cause endless empty pages. The current row is saved as the next
            ' page's starting point.
            If nnrow > nFilaIni AndAlso fY + fFont8.GetHeight() + 1 > ev.MarginBounds.Bottom Then
                nFilaIni = nnrow
                ffont.Dispose()
                fFont8.Dispose()
                ev.HasMorePages = True
                Exit Sub
            End If
            rectPrintingComand = New Rectangle(fXL, fY, 400, fFont8.GetHeight() + 1)
            ev.Graphics.DrawString(db1.Item(1, nnrow).Value, fFont8, Brushes.Black, rectPrintingComand)
            ' The amount is right-aligned against the x position MarginBounds.Width + 160.
            ev.Graphics.DrawString(db1.Item(2, nnrow).Value, fFont8, Brushes.Black, ev.MarginBounds.Width + 160, fY, stringFormat)
            fY += fFont8.GetHeight() + 1
        Next
        'Draw Line
        ev.Graphics.DrawLine(Pens.Gray, 20, fY, ev.MarginBounds.Width + 160, fY)
        fY += fFont8.GetHeight() + 10
        ffont.Dispose()
        fFont8.Dispose()
        ' Resetting here lets a preview that renders again, or a later print, start from the first
        ' row.
        nFilaIni = 0

        ' This is the last page of the report.
        ev.HasMorePages = False
    End Sub
End Class
