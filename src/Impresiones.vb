' Prints condominium receipts, payment vouchers, space-rental receipts and plain-text thermal
' slips through System.Drawing.Printing. Each public entry method copies its input into the class
' fields: tab-separated strings, for ImprimirRecibos a DataGridView, and for ReciboPos a file
' path. It then creates a PrintDocument, attaches one private PrintPage handler, and either prints
' the document, after a PrintDialog where one is shown, or opens it in a PrintPreviewDialog. The
' handlers split the stored strings back into arrays and read them by position, drawing with a
' running vertical offset, and the receipt handlers call TituloRecibos first for the company
' header. Multi-page receipts carry their progress in ItemsImpresos, Page1 and headel between
' PrintPage events, so the entry method must set these fields before printing starts, and the
' handler resets them after the last page.
Imports System.Drawing.Printing

Public Class Impresiones

    ''' <summary>
    ''' ItemsImpresos is the index of the next grid row to draw and survives between PrintPage
    ''' events, so each page resumes where the previous one stopped. maximoTotal is the last row
    ''' index, Rows.Count - 1, so every row has been drawn once ItemsImpresos reaches maximoTotal +
    ''' 1.
    ''' </summary>
    Dim ItemsImpresos, maximoTotal As Integer
    Dim SUMASt(8) As Double
    ''' <summary>
    ''' Page number shown in the header. Each entry method sets it to 1, the grid handlers increment
    ''' it when another page follows, and they set it back to 1 after the last page.
    ''' </summary>
    Dim Page1 As Integer
    Dim slrow1 As Integer
    ''' <summary>
    ''' Grid whose rows become the receipt lines, read by column position: 1 concept text, 2 amount,
    ''' 3 part amount, 4 sign code, 5 category code.
    ''' </summary>
    Dim Objjt As DataGridView
    ''' <summary>
    ''' Each name in this Dim gets its own StringBuilder instance. ptitulo and pmensaje hold
    ''' tab-separated receipt data, Nrecibo the voucher number taken in RecibodePago, headel the
    ''' last category heading drawn, VarIstrD the file path read by the thermal handler, and
    ''' MOnedaSE the currency name for the exchange-rate note. They are emptied with Length = 0
    ''' before reuse, so the same instances live as long as the object.
    ''' </summary>
    Dim ptitulo, pmensaje, Nrecibo, headel, VarIstrD, MOnedaSE As New System.Text.StringBuilder
    ''' <summary>
    ''' Exchange rate passed to ColetillaTasaCambio. Only ImprimirRecibos and ReciboDePublicidad set
    ''' it, so RecibodePago uses whatever the last of those calls left, or 0 on a fresh instance.
    ''' </summary>
    Dim TasaCambioX As Double

    ''' <summary>
    ''' h picks the layout: 0 attaches ReciboTipA, 1 attaches ReciboTipB, and any other value prints
    ''' nothing. iNorma True prints after a PrintDialog, False opens a preview. T_titulo and
    ''' T_mensaje are tab-separated field lists read by position in the handlers, and objtt1
    ''' supplies the receipt lines.
    ''' </summary>
    Public Sub ImprimirRecibos(ByVal h As Int16, ByVal iNorma As Boolean, ByVal objtt1 As DataGridView, _
                               ByVal T_titulo As String, ByVal T_mensaje As String, ByVal Nmoneda As String,
                               ByVal LaTasadeCambioX As Double)

        Dim pageSetup1 As New System.Drawing.Printing.PageSettings
        Dim printPreviewDialog1 As New PrintPreviewDialog()
        Dim printDialog1 As New PrintDialog()
        Dim printDocument1 As New PrintDocument()

        ' All paging state is reset before the document is built because the handlers continue
        ' from whatever ItemsImpresos, Page1 and headel hold. A run that stopped before its last
        ' page would otherwise make the next receipt start at a later row.
        Objjt = objtt1
        ptitulo.Length = 0 : ptitulo.Append(T_titulo)
        pmensaje.Length = 0 : pmensaje.Append(T_mensaje)
        ItemsImpresos = 0
        ' For example, a grid with 12 rows gives maximoTotal 11, and the handler finishes after
        ' drawing the row at index 11.
        maximoTotal = Objjt.Rows.Count - 1
        ' An empty heading makes the first row's category heading count as a change, so it is
        ' drawn, unless TitulCat returns an empty string for that row.
        headel.Length = 0 : headel.Append("")

        MOnedaSE.Length = 0 : MOnedaSE.Append(Nmoneda)
        Page1 = 1
        TasaCambioX = LaTasadeCambioX

        Try
            ' The document gets a fresh PageSettings; orientation is then forced to portrait in
            ' each branch below.
            printDocument1.DefaultPageSettings = pageSetup1
            printDialog1.UseEXDialog = True
            printDialog1.Document = printDocument1

            If h = 0 Then
                printDocument1.DefaultPageSettings.Landscape = False
                ' On the direct-print path the handler is attached only after OK, so cancelling
                ' the dialog leaves the document without a handler and nothing is drawn.
                If iNorma = True Then
                    Dim DiagRst As DialogResult = printDialog1.ShowDialog
                    If DiagRst = DialogResult.OK Then
                        AddHandler printDocument1.PrintPage, AddressOf ReciboTipA
                        printDocument1.Print()
                    End If
                Else
                    ' Preview path: ShowDialog blocks until the preview window closes, and the
                    ' preview renders its pages through this same handler.
                    AddHandler printDocument1.PrintPage, AddressOf ReciboTipA
                    printPreviewDialog1.Document = printDocument1
                    printPreviewDialog1.ShowDialog()
                End If

            ElseIf h = 1 Then
                printDocument1.DefaultPageSettings.Landscape = False
                If iNorma = True Then
                    Dim DiagRst As DialogResult = printDialog1.ShowDialog
                    If DiagRst = DialogResult.OK Then
                        AddHandler printDocument1.PrintPage, AddressOf ReciboTipB
                        printDocument1.Print()
                    End If
                Else
                    AddHandler printDocument1.PrintPage, AddressOf ReciboTipB
                    printPreviewDialog1.Document = printDocument1
                    printPreviewDialog1.ShowDialog()
                End If

            End If

        Catch exception As Exception
            ' Exceptions that reach this Catch are shown in a message box and not rethrown, so the
            ' caller gets no signal that printing failed.
            MessageBox.Show(exception.Message)
        End Try
        ' Disposed after the Try whether printing succeeded, failed, or the preview was never
        ' shown.
        printPreviewDialog1.Dispose()
    End Sub

#Region "Recibo de Pago paginas extensas"

    ''' <summary>
    ''' PrintPage handler for layout 0. Each call draws the header, owner block and column headings,
    ''' then as many grid rows as fit, starting at ItemsImpresos. The last page adds totals, legend,
    ''' exchange note, debt line, messages and footer; every other page ends with a continuation
    ''' line and HasMorePages = True.
    ''' </summary>
    Private Sub ReciboTipA(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)

        Dim printFont As Font = New Font("Arial", 8, FontStyle.Bold) : Dim corex, corey As Integer
        Dim formato As New StringFormat : Dim formatoc As New StringFormat(StringFormatFlags.NoClip)
        Dim formats As New StringFormat(StringFormatFlags.NoClip)

        formatoc.Alignment = StringAlignment.Center : formats.Alignment = StringAlignment.Near : formato.Alignment = StringAlignment.Far

        ' corey is the running vertical position, advanced after each line by the font height plus
        ' a small gap; corex starts 10 units left of the left margin.
        corey = 60 : corex = ev.MarginBounds.Left - 10
        Dim Arreglo1(18), Arreglo2(18) As String
        ' Split returns exactly as many elements as there are tab-separated fields, whatever size
        ' was declared above, so ptitulo needs at least 13 fields (index 12 is read) and pmensaje
        ' at least 6. Arreglo1 holds the period at 0, the control number at 1, the owner at 2, the
        ' property at 3, the bracketed prefix at 4, the aliquot at 6, totals at 7 and 12, and the
        ' debt and interest at 10 and 11. Arreglo2 holds the complex at 0, the interest rate at 2,
        ' the mail at 3, the social networks at 4 and the extra message at 5.
        Arreglo1 = Split(ptitulo.ToString, Chr(9)) : Arreglo2 = Split(pmensaje.ToString, Chr(9))

        ' The month comes from the first two characters of Arreglo1(0), converted with Val and
        ' passed to Dev_Mes, and the year from its last four characters. Val gives 0 for
        ' non-numeric text.
        corey = TituloRecibos(ev, corey, corex, Page1, "Recibo de Condominio - " & Dev_Mes(Val(Left(Arreglo1(0), 2))) & " " & Right(Arreglo1(0), 4))

        Dim maxiancho As Integer
        ' maxiancho is the right edge for right-aligned text: the margin width plus 140, for
        ' example 790 when MarginBounds.Width is 650.
        maxiancho = ev.MarginBounds.Width + 140

        '-----------------------------------------------------------------------------------------------------
        printFont = New Font("Arial", 9, FontStyle.Bold)
        ' formato is Far-aligned, so the given point is where the text ends. The control number
        ' ends at maxiancho on the same line as the "Conjunto" label, since corey is not advanced
        ' between them.
        ev.Graphics.DrawString("Control Nro. " & Arreglo1(1), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Conjunto", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 9, FontStyle.Regular)
        ev.Graphics.DrawString(Arreglo2(0), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Propietario", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ' Arreglo1(4) is shown in parentheses ahead of the owner name in Arreglo1(2).
        ev.Graphics.DrawString("(" & Arreglo1(4) & ") " & Arreglo1(2), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Inmueble", printFont, System.Drawing.Brushes.Black, corex, corey)
        printFont = New Font("Arial", 9, FontStyle.Regular)
        ' Label and value share one line, with the value 80 units right of the label, and corey
        ' advances only once, after the value.
        ev.Graphics.DrawString(Arreglo1(3), printFont, System.Drawing.Brushes.Black, corex + 80, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Alicuota", printFont, System.Drawing.Brushes.Black, corex, corey)
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString(Arreglo1(6), printFont, System.Drawing.Brushes.Black, corex + 80, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5

        ' These three lines draw the top and the two 20-unit sides of the heading box; its bottom
        ' is the line drawn after the headings.
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, corex, corey + 20)
        ev.Graphics.DrawLine(Pens.Gray, maxiancho, corey, maxiancho, corey + 20)
        printFont = New Font("Arial", 8, FontStyle.Bold)
        corey = corey + 5
        ev.Graphics.DrawString("Nro.", printFont, System.Drawing.Brushes.Black, corex, corey)
        ev.Graphics.DrawString("Conceptos", printFont, System.Drawing.Brushes.Black, corex + 60, corey)
        ' The two amount headings end at maxiancho - 120 and maxiancho, the same x positions the
        ' row loop uses, so the figures line up under them.
        ev.Graphics.DrawString("Monto " & Mone.ToString, printFont, System.Drawing.Brushes.Black, maxiancho - 120, corey, formato)
        ev.Graphics.DrawString("Parte " & Mone.ToString, printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
        corey = corey + 15
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

        corey = corey + 5
        printFont = New Font("Arial", 7, FontStyle.Regular)
        '-----------------------------------------------------------------------------------------------------
        Dim contarita As Integer = 0 : Dim iCuotaEspecial As String

        ' Rows are drawn from ItemsImpresos until the page is nearly full or all rows are done.
        ' The body runs before the test, so every page draws at least one row, and the grid must
        ' hold at least one row.
        While (True)
            Dim DesOdur As String = "", iEsdepasado As String = ""
            ' TitulCat's result for the column-5 code is the category heading; consecutive rows
            ' with the same heading share one heading line.
            Dim Titulitr As String = TitulCat(Objjt.Item(5, ItemsImpresos).Value)
            DesOdur = Objjt.Item(2, ItemsImpresos).Value

            ' Category code 4 prefixes the concept with "**", the special-fee mark explained in
            ' the legend.
            If Val(Objjt.Item(5, ItemsImpresos).Value) = 4 Then iEsdepasado = "**" : contarita = contarita + 1 'cuota especial 

            ' The sign marker comes from column 4: 1 gives "[-]", 2 gives "[  ]", and anything
            ' else, including empty or non-numeric text that Val turns into 0, keeps "[+]".
            iCuotaEspecial = "[+]"

            If Val(Objjt.Item(4, ItemsImpresos).Value) = 1 Then
                iCuotaEspecial = "[-]"
            ElseIf Val(Objjt.Item(4, ItemsImpresos).Value) = 2 Then
                iCuotaEspecial = "[  ]"
            End If

            ' The heading is drawn only when the category changes. headel is a field, so a
            ' category that runs past a page break does not get its heading again on the next
            ' page. The marker beside the heading is taken from the category's first row.
            If Titulitr <> headel.ToString Then
                printFont = New Font("Arial", 6, FontStyle.Bold)
                ev.Graphics.DrawString(Titulitr & "  " & iCuotaEspecial, printFont, System.Drawing.Brushes.Black, corex, corey)
                corey = corey + printFont.GetHeight(ev.Graphics)
                printFont = New Font("Arial", 7, FontStyle.Regular)
                headel.Length = 0 : headel.Append(Titulitr)
            End If

            ' The row number is 1-based (ItemsImpresos + 1) and right-aligned to end 30 units
            ' after corex.
            ev.Graphics.DrawString(ItemsImpresos + 1, printFont, System.Drawing.Brushes.Black, corex + 30, corey, formato)

            ' A row with an empty amount column draws its concept in 6-point bold, so it reads as
            ' a sub-heading; the font goes back to 7-point regular below.
            If Objjt(2, ItemsImpresos).Value = "" Then printFont = New Font("Arial", 6, FontStyle.Bold)
            ' The concept box is one line high and maxiancho - 320 wide. Longer text wraps at that
            ' width, and the NoClip format keeps any wrapped lines visible outside the box.
            Dim rectdel2 As New Rectangle(corex + 40, corey, maxiancho - 320, printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(iEsdepasado & " " & Objjt.Item(1, ItemsImpresos).Value, printFont, System.Drawing.Brushes.Black, rectdel2, formats)

            printFont = New Font("Arial", 7, FontStyle.Regular)
            ev.Graphics.DrawString(DesOdur, printFont, System.Drawing.Brushes.Black, maxiancho - 120, corey, formato)
            ev.Graphics.DrawString(Objjt(3, ItemsImpresos).Value, printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)

            ' The counter advances before the page test, so the exit check already counts this
            ' row.
            ItemsImpresos = ItemsImpresos + 1

            corey = corey + printFont.GetHeight(ev.Graphics)
            ' Page-break rule: stop once corey reaches 50 units above the bottom margin or every
            ' row is drawn. With MarginBounds.Bottom at 1000, rows stop once corey is 950 or more,
            ' and the remaining rows start the next page.
            If corey >= (ev.MarginBounds.Bottom - 50) OrElse ItemsImpresos >= maximoTotal + 1 Then Exit While
        End While

        '-----------------------------------------------------------------------------------------------
        '**fin del imprimir
        '-----------------------------------------------------------------------------------------------
        If ItemsImpresos >= maximoTotal + 1 Then

            ' Last page: every row has been drawn, so the totals, legend and closing blocks follow
            ' the rows.
            corey = corey + 5
            ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)
            corey = corey + 5
            printFont = New Font("Arial", 7, FontStyle.Bold)
            ev.Graphics.DrawString("Totales " & Mone.ToString, printFont, System.Drawing.Brushes.Black, maxiancho - 300, corey)
            ' Arreglo1(7) goes under the amount column; Arreglo1(12) goes under the part column
            ' and is shown again as the receipt total.
            ev.Graphics.DrawString(Arreglo1(7), printFont, System.Drawing.Brushes.Black, maxiancho - 120, corey, formato)
            ev.Graphics.DrawString(Arreglo1(12), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
            corey = corey + printFont.GetHeight(ev.Graphics) + 3
            ev.Graphics.DrawLine(Pens.Gray, maxiancho - 300, corey, maxiancho, corey)
            printFont = New Font("Arial", 6, FontStyle.Regular)
            corey = corey + 5
            ev.Graphics.DrawString("Leyenda:  (**) Cuota Especial    [+] Créditos    [-] Débitos  [ ] información", printFont, System.Drawing.Brushes.Black, corex, corey)

            printFont = New Font("Arial", 12, FontStyle.Bold)
            ' The total shares the legend's corey: the legend is left-aligned at corex and the
            ' total right-aligned at maxiancho, so both sit on one band.
            ev.Graphics.DrawString("Total Recibo " & Mone.ToString & "  " & Arreglo1(12), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
            corey = corey + printFont.GetHeight(ev.Graphics) + 3
            ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

            '**cambio de moneda coletilla
            corey = corey + 5
            ' The note appears only when both flags are set. A non-numeric Arreglo1(12) gives
            ' verTotal 0 instead of reaching CDbl.
            If PvpEnOtraMOneda = True And Sicoletilla = True Then
                printFont = New Font("Arial", 8, FontStyle.Bold)
                Dim verTotal As Double = 0
                If IsNumeric(Arreglo1(12)) = True Then verTotal = CDbl(Arreglo1(12))
                ev.Graphics.DrawString(ColetillaTasaCambio(verTotal, MOnedaSE.ToString, TasaCambioX), printFont, System.Drawing.Brushes.Black, corex, corey)
                corey = corey + printFont.GetHeight(ev.Graphics) + 5
            End If

            printFont = New Font("Arial", 6, FontStyle.Regular)
            ev.Graphics.DrawString("Recibos Pendientes ", printFont, System.Drawing.Brushes.Black, corex, corey)
            ' Debt and interest are right-aligned, ending at maxiancho - 400 and maxiancho - 200,
            ' on the same line as "Recibos Pendientes ".
            ev.Graphics.DrawString("Deuda actual " & Mone.ToString & " " & Arreglo1(10), printFont, System.Drawing.Brushes.Black, maxiancho - 400, corey, formato)
            ev.Graphics.DrawString("Intereses de Mora " & Arreglo2(2) & " % " & Mone.ToString & " " & Arreglo1(11), printFont, System.Drawing.Brushes.Black, maxiancho - 200, corey, formato)

            corey = corey + printFont.GetHeight(ev.Graphics) + 1
            ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

            'mensaje adicional
            corey = corey + printFont.GetHeight(ev.Graphics)
            ' The whole extra-message block is skipped when Arreglo2(5) is empty.
            If Arreglo2(5) <> "" Then
                printFont = New Font("Arial", 6, FontStyle.Bold)
                ev.Graphics.DrawString(Arreglo2(5), printFont, System.Drawing.Brushes.Black, corex, corey)
                corey = corey + printFont.GetHeight(ev.Graphics) + 1

                Dim StrLin As String = ""
                ' A message starting with "Datos para Pagos" (16 characters, hence Left 16) takes
                ' mail and social text from Arreglo2(3) and Arreglo2(4). Otherwise CorreoEmp and
                ' socilanetempresa are printed, but still only when the matching Arreglo2 field is
                ' non-empty. The "  ***  " separator follows the mail even when no social part is
                ' added.
                If Left(Arreglo2(5), 16) = "Datos para Pagos" Then
                    If Arreglo2(3) <> "" Then StrLin = "Correo:" & Arreglo2(3) & "  ***  "
                    If Arreglo2(4) <> "" Then StrLin = StrLin & "Redes Sociales:" & Arreglo2(4)
                Else
                    If Arreglo2(3) <> "" Then StrLin = "Correo:" & CorreoEmp.ToString & "  ***  "
                    If Arreglo2(4) <> "" Then StrLin = StrLin & "Redes Sociales:" & socilanetempresa.ToString
                End If
                printFont = New Font("Arial", 5, FontStyle.Regular)
                ev.Graphics.DrawString(StrLin, printFont, System.Drawing.Brushes.Black, corex, corey)

                corey = corey + printFont.GetHeight(ev.Graphics) + 1
            End If
            printFont = New Font("Arial", 6, FontStyle.Regular)
            corey = corey + printFont.GetHeight(ev.Graphics) + 5
            ev.Graphics.DrawString(MensajeB.ToString, printFont, System.Drawing.Brushes.Black, corex, corey)
            ' The footer is drawn at MarginBounds.Bottom + 20, inside the bottom margin, so it
            ' sits at the same place on every page however far the content reached.
            ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), System.Drawing.Brushes.Black, corex, ev.MarginBounds.Bottom + 20)
            ' Reset after the last page so another pass over the same document, such as printing
            ' from the preview window, starts again at row 0, page 1 and the first category heading.
            ItemsImpresos = 0
            Page1 = 1 : headel.Length = 0
            ' HasMorePages False ends the job, so no further PrintPage event follows.
            ev.HasMorePages = False
        Else
            ' The continuation note uses the font the last row left set, 7-point regular.
            corey = corey + printFont.GetHeight(ev.Graphics)
            ev.Graphics.DrawString("Continua en la siguiente pagina ... ", printFont, System.Drawing.Brushes.Black, corex, corey)
            corey = corey + printFont.GetHeight(ev.Graphics)
            ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), System.Drawing.Brushes.Black, corex, ev.MarginBounds.Bottom + 20)
            ' Page1 goes up before the next PrintPage event so its header shows the new number;
            ' ItemsImpresos already points at the first undrawn row.
            Page1 += 1
            ev.HasMorePages = True
        End If

    End Sub

    ''' <summary>
    ''' PrintPage handler for layout 1. Its body matches ReciboTipA line for line and uses the same
    ''' fields, so it pages and resets state the same way; a change meant for both layouts must be
    ''' made in both handlers.
    ''' </summary>
    Private Sub ReciboTipB(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)

        Dim printFont As Font = New Font("Arial", 8, FontStyle.Bold) : Dim corex, corey As Integer
        Dim formato As New StringFormat : Dim formatoc As New StringFormat(StringFormatFlags.NoClip)
        Dim formats As New StringFormat(StringFormatFlags.NoClip)

        formatoc.Alignment = StringAlignment.Center : formats.Alignment = StringAlignment.Near : formato.Alignment = StringAlignment.Far

        corey = 60 : corex = ev.MarginBounds.Left - 10
        Dim Arreglo1(18), Arreglo2(18) As String
        Arreglo1 = Split(ptitulo.ToString, Chr(9)) : Arreglo2 = Split(pmensaje.ToString, Chr(9))

        ' The same header call as layout 0: the period is split from Arreglo1(0), and Page1
        ' numbers the page.
        corey = TituloRecibos(ev, corey, corex, Page1, "Recibo de Condominio - " & Dev_Mes(Val(Left(Arreglo1(0), 2))) & " " & Right(Arreglo1(0), 4))

        Dim maxiancho As Integer
        maxiancho = ev.MarginBounds.Width + 140

        '-----------------------------------------------------------------------------------------------------
        printFont = New Font("Arial", 9, FontStyle.Bold)
        ev.Graphics.DrawString("Control Nro. " & Arreglo1(1), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Conjunto", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 9, FontStyle.Regular)
        ev.Graphics.DrawString(Arreglo2(0), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Propietario", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString("(" & Arreglo1(4) & ") " & Arreglo1(2), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Inmueble", printFont, System.Drawing.Brushes.Black, corex, corey)
        printFont = New Font("Arial", 9, FontStyle.Regular)
        ev.Graphics.DrawString(Arreglo1(3), printFont, System.Drawing.Brushes.Black, corex + 80, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Alicuota", printFont, System.Drawing.Brushes.Black, corex, corey)
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString(Arreglo1(6), printFont, System.Drawing.Brushes.Black, corex + 80, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5

        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, corex, corey + 20)
        ev.Graphics.DrawLine(Pens.Gray, maxiancho, corey, maxiancho, corey + 20)
        printFont = New Font("Arial", 8, FontStyle.Bold)
        corey = corey + 5
        ev.Graphics.DrawString("Nro.", printFont, System.Drawing.Brushes.Black, corex, corey)
        ev.Graphics.DrawString("Conceptos", printFont, System.Drawing.Brushes.Black, corex + 60, corey)
        ev.Graphics.DrawString("Monto " & Mone.ToString, printFont, System.Drawing.Brushes.Black, maxiancho - 120, corey, formato)
        ev.Graphics.DrawString("Parte " & Mone.ToString, printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
        corey = corey + 15
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

        corey = corey + 5
        printFont = New Font("Arial", 7, FontStyle.Regular)
        '-----------------------------------------------------------------------------------------------------
        Dim contarita As Integer = 0 : Dim iCuotaEspecial As String

        While (True)
            Dim DesOdur As String = "", iEsdepasado As String = ""
            Dim Titulitr As String = TitulCat(Objjt.Item(5, ItemsImpresos).Value)
            DesOdur = Objjt.Item(2, ItemsImpresos).Value

            If Val(Objjt.Item(5, ItemsImpresos).Value) = 4 Then iEsdepasado = "**" : contarita = contarita + 1 'cuota especial 

            iCuotaEspecial = "[+]"

            If Val(Objjt.Item(4, ItemsImpresos).Value) = 1 Then
                iCuotaEspecial = "[-]"
            ElseIf Val(Objjt.Item(4, ItemsImpresos).Value) = 2 Then
                iCuotaEspecial = "[  ]"
            End If

            If Titulitr <> headel.ToString Then
                printFont = New Font("Arial", 6, FontStyle.Bold)
                ev.Graphics.DrawString(Titulitr & "  " & iCuotaEspecial, printFont, System.Drawing.Brushes.Black, corex, corey)
                corey = corey + printFont.GetHeight(ev.Graphics)
                printFont = New Font("Arial", 7, FontStyle.Regular)
                headel.Length = 0 : headel.Append(Titulitr)
            End If

            ev.Graphics.DrawString(ItemsImpresos + 1, printFont, System.Drawing.Brushes.Black, corex + 30, corey, formato)

            If Objjt(2, ItemsImpresos).Value = "" Then printFont = New Font("Arial", 6, FontStyle.Bold)
            Dim rectdel2 As New Rectangle(corex + 40, corey, maxiancho - 320, printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(iEsdepasado & " " & Objjt.Item(1, ItemsImpresos).Value, printFont, System.Drawing.Brushes.Black, rectdel2, formats)

            printFont = New Font("Arial", 7, FontStyle.Regular)
            ev.Graphics.DrawString(DesOdur, printFont, System.Drawing.Brushes.Black, maxiancho - 120, corey, formato)
            ev.Graphics.DrawString(Objjt(3, ItemsImpresos).Value, printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)

            ItemsImpresos = ItemsImpresos + 1

            corey = corey + printFont.GetHeight(ev.Graphics)
            ' The same page-break rule as layout 0: stop 50 units above the bottom margin or after
            ' row index maximoTotal.
            If corey >= (ev.MarginBounds.Bottom - 50) OrElse ItemsImpresos >= maximoTotal + 1 Then Exit While
        End While

        '-----------------------------------------------------------------------------------------------
        '**fin del imprimir
        '-----------------------------------------------------------------------------------------------
        If ItemsImpresos >= maximoTotal + 1 Then

            corey = corey + 5
            ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)
            corey = corey + 5
            printFont = New Font("Arial", 7, FontStyle.Bold)
            ev.Graphics.DrawString("Totales " & Mone.ToString, printFont, System.Drawing.Brushes.Black, maxiancho - 300, corey)
            ev.Graphics.DrawString(Arreglo1(7), printFont, System.Drawing.Brushes.Black, maxiancho - 120, corey, formato)
            ev.Graphics.DrawString(Arreglo1(12), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
            corey = corey + printFont.GetHeight(ev.Graphics) + 3
            ev.Graphics.DrawLine(Pens.Gray, maxiancho - 300, corey, maxiancho, corey)
            printFont = New Font("Arial", 6, FontStyle.Regular)
            corey = corey + 5
            ev.Graphics.DrawString("Leyenda:  (**) Cuota Especial    [+] Créditos    [-] Débitos  [ ] información", printFont, System.Drawing.Brushes.Black, corex, corey)

            printFont = New Font("Arial", 12, FontStyle.Bold)
            ev.Graphics.DrawString("Total Recibo " & Mone.ToString & "  " & Arreglo1(12), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
            corey = corey + printFont.GetHeight(ev.Graphics) + 3
            ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

            '**cambio de moneda coletilla
            corey = corey + 5
            If PvpEnOtraMOneda = True And Sicoletilla = True Then
                printFont = New Font("Arial", 8, FontStyle.Bold)
                Dim verTotal As Double = 0
                If IsNumeric(Arreglo1(12)) = True Then verTotal = CDbl(Arreglo1(12))
                ev.Graphics.DrawString(ColetillaTasaCambio(verTotal, MOnedaSE.ToString, TasaCambioX), printFont, System.Drawing.Brushes.Black, corex, corey)
                corey = corey + printFont.GetHeight(ev.Graphics) + 5
            End If

            printFont = New Font("Arial", 6, FontStyle.Regular)
            ev.Graphics.DrawString("Recibos Pendientes ", printFont, System.Drawing.Brushes.Black, corex, corey)
            ev.Graphics.DrawString("Deuda actual " & Mone.ToString & " " & Arreglo1(10), printFont, System.Drawing.Brushes.Black, maxiancho - 400, corey, formato)
            ev.Graphics.DrawString("Intereses de Mora " & Arreglo2(2) & " % " & Mone.ToString & " " & Arreglo1(11), printFont, System.Drawing.Brushes.Black, maxiancho - 200, corey, formato)

            corey = corey + printFont.GetHeight(ev.Graphics) + 1
            ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

            'mensaje adicional
            corey = corey + printFont.GetHeight(ev.Graphics)
            If Arreglo2(5) <> "" Then
                printFont = New Font("Arial", 6, FontStyle.Bold)
                ev.Graphics.DrawString(Arreglo2(5), printFont, System.Drawing.Brushes.Black, corex, corey)
                corey = corey + printFont.GetHeight(ev.Graphics) + 1

                Dim StrLin As String = ""
                If Left(Arreglo2(5), 16) = "Datos para Pagos" Then
                    If Arreglo2(3) <> "" Then StrLin = "Correo:" & Arreglo2(3) & "  ***  "
                    If Arreglo2(4) <> "" Then StrLin = StrLin & "Redes Sociales:" & Arreglo2(4)
                Else
                    If Arreglo2(3) <> "" Then StrLin = "Correo:" & CorreoEmp.ToString & "  ***  "
                    If Arreglo2(4) <> "" Then StrLin = StrLin & "Redes Sociales:" & socilanetempresa.ToString
                End If
                printFont = New Font("Arial", 5, FontStyle.Regular)
                ev.Graphics.DrawString(StrLin, printFont, System.Drawing.Brushes.Black, corex, corey)

                corey = corey + printFont.GetHeight(ev.Graphics) + 1
            End If
            printFont = New Font("Arial", 6, FontStyle.Regular)
            corey = corey + printFont.GetHeight(ev.Graphics) + 5
            ev.Graphics.DrawString(MensajeB.ToString, printFont, System.Drawing.Brushes.Black, corex, corey)
            ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), System.Drawing.Brushes.Black, corex, ev.MarginBounds.Bottom + 20)
            ' As in layout 0, the paging fields return to row 0, page 1 and no heading, so another
            ' pass over the document starts from the top.
            ItemsImpresos = 0
            Page1 = 1 : headel.Length = 0
            ev.HasMorePages = False
        Else
            corey = corey + printFont.GetHeight(ev.Graphics)
            ev.Graphics.DrawString("Continua en la siguiente pagina ... ", printFont, System.Drawing.Brushes.Black, corex, corey)
            corey = corey + printFont.GetHeight(ev.Graphics)
            ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), System.Drawing.Brushes.Black, corex, ev.MarginBounds.Bottom + 20)
            Page1 += 1
            ev.HasMorePages = True
        End If

    End Sub


    ''' <summary>
    ''' Draws the company header and returns the y-position just below the page-number line. It
    ''' prefixes the tax number with "RIF " and draws no title line and no MensajeA.
    ''' </summary>
    Friend Function TituloReportes(ByVal ev As PrintPageEventArgs, ByVal corey As Integer, ByVal corex As Integer, ByVal lapagina As Integer) As Integer

        Dim printFont As Font = New Font("Arial", 13, FontStyle.Bold)
        Dim printFonta As Font = New Font("Arial", 8, FontStyle.Bold)

        Dim formato As New StringFormat
        Dim formatoc As New StringFormat(StringFormatFlags.NoClip)
        Dim formats As New StringFormat(StringFormatFlags.NoClip)
        formatoc.Alignment = StringAlignment.Center : formats.Alignment = StringAlignment.Near : formato.Alignment = StringAlignment.Far

        ' desplazarField shrinks the right edge when a logo is drawn, so the blue rule and the
        ' right-aligned date and page number end left of the logo.
        Dim desplazarField As Integer = 0

        'aqui va el logo si existe 
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") Then
            ' Using disposes the image right after drawing; Bitmap.FromFile keeps the file locked
            ' until the image is disposed.
            Using logo As Image = Bitmap.FromFile(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg")
                ' The logo is 100 by 100 at x = MarginBounds.Width + 40, with its top at the
                ' header's starting corey. With a margin width of 650 it spans x 690 to 790, and
                ' xmaxi becomes 790 - 105 = 685, five units to its left.
                ev.Graphics.DrawImage(logo, ev.MarginBounds.Width + 40, corey, 100, 100)
            End Using
            desplazarField = 105
        End If

        ev.Graphics.DrawString(NombreEmpresa.ToString, printFont, System.Drawing.Brushes.DarkBlue, corex, corey)

        ' corey advances by the font height alone, with no gap, before the tax-number line.
        corey = corey + printFont.GetHeight(ev.Graphics)

        ev.Graphics.DrawString("RIF " & RifEmpresa.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFonta.GetHeight(ev.Graphics) + 3
        Dim xmaxi As Integer = ev.MarginBounds.Width + 140 - desplazarField

        ev.Graphics.DrawLine(Pens.Blue, corex, corey, xmaxi, corey)
        corey = corey + 1

        printFonta = New Font("Arial", 6, FontStyle.Regular)
        ev.Graphics.DrawString(DirEmpresa.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFonta.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString("Teléfonos: " & TelEmpresa.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)

        printFonta = New Font("Arial", 8, FontStyle.Regular)
        ' The date shares the phone line because corey is not advanced between them; it is
        ' right-aligned to end at xmaxi.
        ev.Graphics.DrawString("Fecha: " & Main.lblfecaja.Text, printFonta, System.Drawing.Brushes.Black, xmaxi, corey, formato)
        corey = corey + printFonta.GetHeight(ev.Graphics)

        printFonta = New Font("Arial", 9, FontStyle.Bold)
        ev.Graphics.DrawString("Pagina: " & lapagina, printFonta, System.Drawing.Brushes.Black, xmaxi, corey, formato)
        corey = corey + printFonta.GetHeight(ev.Graphics)


        ' The caller continues drawing from this y-position.
        TituloReportes = corey

    End Function

    ''' <summary>
    ''' Draws the same header as TituloReportes, with IDpais before the tax number, an optional
    ''' MensajeA line and a centered title, and returns the y-position two units below the title.
    ''' Every receipt handler in this class calls it first.
    ''' </summary>
    Friend Function TituloRecibos(ByVal ev As PrintPageEventArgs, ByVal corey As Integer, ByVal corex As Integer, ByVal lapagina As Integer, ByVal Titul As String) As Integer

        Dim printFont As Font = New Font("Arial", 13, FontStyle.Bold)
        Dim printFonta As Font = New Font("Arial", 8, FontStyle.Bold)

        Dim formato As New StringFormat
        Dim formatoc As New StringFormat(StringFormatFlags.NoClip)
        Dim formats As New StringFormat(StringFormatFlags.NoClip)
        formatoc.Alignment = StringAlignment.Center : formats.Alignment = StringAlignment.Near : formato.Alignment = StringAlignment.Far

        Dim desplazarField As Integer = 0
        'aqui va el logo si existe 
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") Then
            Using logo As Image = Bitmap.FromFile(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg")
                ev.Graphics.DrawImage(logo, ev.MarginBounds.Width + 40, corey, 100, 100)
            End Using
            desplazarField = 105
        End If

        ev.Graphics.DrawString(NombreEmpresa.ToString, printFont, System.Drawing.Brushes.DarkBlue, corex, corey)

        corey = corey + printFont.GetHeight(ev.Graphics)

        ' IDpais is printed before the tax number where TituloReportes prints "RIF ".
        ev.Graphics.DrawString(IDpais.ToString & " " & RifEmpresa.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFonta.GetHeight(ev.Graphics) + 3
        Dim xmaxi As Integer = ev.MarginBounds.Width + 140 - desplazarField

        ev.Graphics.DrawLine(Pens.Blue, corex, corey, xmaxi, corey)
        corey = corey + 1

        printFonta = New Font("Arial", 6, FontStyle.Regular)
        ev.Graphics.DrawString(DirEmpresa.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFonta.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString("Teléfonos: " & TelEmpresa.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)

        ' MensajeA is printed only when it is longer than one character. It takes the line after
        ' the phones, and the date then moves onto that line.
        If MensajeA.Length > 1 Then
            corey = corey + printFonta.GetHeight(ev.Graphics)
            ev.Graphics.DrawString(MensajeA.ToString, printFonta, System.Drawing.Brushes.Black, corex, corey)
        End If

        printFonta = New Font("Arial", 8, FontStyle.Regular)
        ev.Graphics.DrawString("Fecha: " & Main.lblfecaja.Text, printFonta, System.Drawing.Brushes.Black, xmaxi, corey, formato)
        corey = corey + printFonta.GetHeight(ev.Graphics)

        printFonta = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Pagina: " & lapagina, printFonta, System.Drawing.Brushes.Black, xmaxi, corey, formato)
        corey = corey + printFonta.GetHeight(ev.Graphics)


        printFont = New Font("Arial", 14, FontStyle.Bold)
        ' The title is centered (formatoc) in a one-line, 14-point rectangle starting at corex
        ' with width xmaxi - 50. With corex 90 and xmaxi 790 the box spans 90 to 830, so the title
        ' centers on x 460.
        Dim rectdel3 As New Rectangle(corex, corey, xmaxi - 50, printFont.GetHeight(ev.Graphics))
        ev.Graphics.DrawString(Titul, printFont, System.Drawing.Brushes.Black, rectdel3, formatoc)

        corey = corey + printFont.GetHeight(ev.Graphics) + 2


        TituloRecibos = corey

    End Function

    ''' <summary>
    ''' Prints a single voucher from DETPAGO, a tab-separated field list, after a PrintDialog. It
    ''' returns True once Print returns and False after an exception. If the dialog is cancelled,
    ''' execution leaves the Try without a Return, and the function yields False, the Boolean
    ''' default.
    ''' </summary>
    Public Function RecibodePago(ByVal DETPAGO As String) As Boolean

        pmensaje.Length = 0 : pmensaje.Append(DETPAGO)
        Dim NumeroTomado As Boolean = False

        Try
            Dim pageSetup1 As New System.Drawing.Printing.PageSettings
            Dim printPreviewDialog1 As New PrintPreviewDialog()
            Dim printDialog1 As New PrintDialog()
            Dim printDocument1 As New PrintDocument()

            printDocument1.DefaultPageSettings = pageSetup1
            printDialog1.UseEXDialog = True
            printDialog1.Document = printDocument1
            ' Only Page1 is reset here; MOnedaSE and TasaCambioX keep the values from the last
            ' ImprimirRecibos or ReciboDePublicidad call.
            Page1 = 1
            printDocument1.DefaultPageSettings.Landscape = False

            Dim DiagRst As DialogResult = printDialog1.ShowDialog
            If DiagRst = DialogResult.OK Then
                ' A voucher number is taken only after the user confirms the dialog, so cancelling
                ' consumes none; NumeroTomado records the take for the Catch.
                Nrecibo.Length = 0 : Nrecibo.Append(AumentarNumbers("a"c))
                NumeroTomado = True

                AddHandler printDocument1.PrintPage, AddressOf RecibosHojaCarta
                printDocument1.Print()
                Return True
            End If

        Catch exception As Exception
            ' An exception after the voucher number was taken calls DisminuirNumbers with the same
            ' key before reporting.
            If NumeroTomado Then DisminuirNumbers("a"c)
            MsgBox("No se puede imprimir, Error: " & exception.ToString, MsgBoxStyle.Critical, "Error de impresora")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Draws the payment voucher on one page. pmensaje is read by index: 0 concept, 2 owner, 3 the
    ''' value under the IDpais label, 4 document number, 5 initial debt, 6 date, 7 and 8 for the
    ''' current debt, 8 the voucher total, 9 payment form. It needs at least 10 fields because index
    ''' 9 is read unconditionally.
    ''' </summary>
    Private Sub RecibosHojaCarta(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)

        Dim printFont As Font = New Font("Arial", 8, FontStyle.Bold) : Dim corex, corey As Integer
        Dim formato As New System.Drawing.StringFormat
        Dim formatoc As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        Dim formats As New System.Drawing.StringFormat(StringFormatFlags.NoClip)

        formatoc.Alignment = StringAlignment.Center : formats.Alignment = StringAlignment.Near : formato.Alignment = StringAlignment.Far
        Dim arreglo(12) As String, h1, h2 As Double
        arreglo = Split(pmensaje.ToString, Chr(9))

        ' The voucher starts higher and further left than the other receipts: corey 20, and corex
        ' 50 units left of the left margin.
        corey = 20 : corex = ev.MarginBounds.Left - 50
        corey = TituloRecibos(ev, corey, corex, Page1, "Comprobante de Pago # " & Nrecibo.ToString)

        Dim maxiancho As Integer
        maxiancho = ev.MarginBounds.Width + 140

        '-----------------------------------------------------------------------------------------------------
        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Propietario", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString(arreglo(2), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString(IDpais.ToString, printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString(arreglo(3), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 3

        ev.Graphics.DrawLine(Pens.Black, corex, corey, maxiancho, corey)
        corey = corey + printFont.GetHeight(ev.Graphics)

        printFont = New Font("Arial", 12, FontStyle.Bold)
        ev.Graphics.DrawString("POR CONCEPTO DE: ", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ev.Graphics.DrawString(arreglo(0), printFont, System.Drawing.Brushes.Black, corex, corey)

        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        ev.Graphics.DrawString("De fecha principal " & " " & arreglo(6) & "   Documento # " & arreglo(4), printFont, System.Drawing.Brushes.Black, corex, corey)

        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        ev.Graphics.DrawString("TOTAL DEUDA INICIAL " & Mone.ToString & " " & arreglo(5), printFont, System.Drawing.Brushes.Black, corex, corey)

        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        ' The current debt is printed only when arreglo(7) is numeric. It is arreglo(7) minus
        ' arreglo(8), with a non-numeric arreglo(8) counting as 0, rounded to decTot decimals. For
        ' example, "150" and "40" give 110, and "150" and "" give 150.
        If IsNumeric(arreglo(7)) Then
            h1 = CDbl(arreglo(7))
            If IsNumeric(arreglo(8)) Then h2 = CDbl(arreglo(8)) Else h2 = 0
            printFont = New Font("Arial", 10, FontStyle.Bold)
            ev.Graphics.DrawString("TOTAL DEUDA ACTUAL " & Mone.ToString & " " & Math.Round(h1 - h2, decTot), printFont, System.Drawing.Brushes.Black, corex, corey)
            corey = corey + printFont.GetHeight(ev.Graphics) + 5
        End If

        printFont = New Font("Arial", 8, FontStyle.Regular)
        ' ToUpper prints the payment form in capitals whatever case arrives in arreglo(9).
        ev.Graphics.DrawString("Forma de Pago: " & arreglo(9).ToUpper, printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5


        ev.Graphics.DrawLine(Pens.Black, corex, corey, maxiancho, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1

        printFont = New Font("Arial", 13, FontStyle.Bold)
        ' The voucher total is the arreglo(8) text as given, not a value computed here.
        ev.Graphics.DrawString("Total Comprobante por " & Mone.ToString & " " & arreglo(8), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)
        corey = corey + printFont.GetHeight(ev.Graphics) + 8

        ev.Graphics.DrawLine(Pens.Black, corex, corey, maxiancho, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 6

        'Cambio de moneda
        If PvpEnOtraMOneda = True And Sicoletilla = True Then
            ' The exchange-rate note uses arreglo(8) as the amount, or 0 when it is not numeric,
            ' with the currency name and rate already stored in MOnedaSE and TasaCambioX.
            printFont = New Font("Arial", 8, FontStyle.Bold)
            Dim verTotal As Double = 0
            If IsNumeric(arreglo(8)) = True Then verTotal = CDbl(arreglo(8))
            ev.Graphics.DrawString(ColetillaTasaCambio(verTotal, MOnedaSE.ToString, TasaCambioX), printFont, System.Drawing.Brushes.Black, corex, corey)
            corey = corey + printFont.GetHeight(ev.Graphics) + 5
        End If

        printFont = New Font("Arial", 7, FontStyle.Regular)
        ' The company line in gray repeats the header data in one line at the foot of the voucher.
        ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString & _
        "  " & DirEmpresa.ToString & " - " & TelEmpresa.ToString, printFont, System.Drawing.Brushes.Gray, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1

        printFont = New Font("Arial", 6, FontStyle.Regular)
        ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

        corey = 20
        ' Single page: HasMorePages False ends the job after this event, and Page1 stays at 1.
        ev.HasMorePages = False

    End Sub

#End Region

#Region "Recibos de Publicidad"


    ''' <summary>
    ''' Only h = 0 is handled; any other value builds the document but neither prints nor previews
    ''' it. Unlike ImprimirRecibos it sets no grid and leaves ItemsImpresos and headel alone,
    ''' because RecibosPublicidad draws no grid rows.
    ''' </summary>
    Public Sub ReciboDePublicidad(ByVal h As Int16, ByVal iNorma As Boolean, ByVal T_titulo As String, ByVal T_mensaje As String, ByVal Nmoneda As String,
                               ByVal LaTasadeCambioX As Double)

        Dim pageSetup1 As New System.Drawing.Printing.PageSettings
        Dim printPreviewDialog1 As New PrintPreviewDialog()
        Dim printDialog1 As New PrintDialog()
        Dim printDocument1 As New PrintDocument()

        ptitulo.Length = 0 : ptitulo.Append(T_titulo)
        pmensaje.Length = 0 : pmensaje.Append(T_mensaje)

        MOnedaSE.Length = 0 : MOnedaSE.Append(Nmoneda)
        ' The rate and currency stored here also feed RecibodePago if it runs later, since that
        ' method does not set them.
        TasaCambioX = LaTasadeCambioX
        Page1 = 1

        Try
            printDocument1.DefaultPageSettings = pageSetup1
            printDialog1.UseEXDialog = True
            printDialog1.Document = printDocument1

            If h = 0 Then
                printDocument1.DefaultPageSettings.Landscape = False
                If iNorma = True Then
                    Dim DiagRst As DialogResult = printDialog1.ShowDialog
                    If DiagRst = DialogResult.OK Then
                        ' As in ImprimirRecibos, the handler is attached only after OK, so a
                        ' cancelled dialog prints nothing.
                        AddHandler printDocument1.PrintPage, AddressOf RecibosPublicidad
                        printDocument1.Print()
                    End If
                Else
                    AddHandler printDocument1.PrintPage, AddressOf RecibosPublicidad
                    printPreviewDialog1.Document = printDocument1
                    printPreviewDialog1.ShowDialog()
                End If

            End If

        Catch exception As Exception
            MessageBox.Show(exception.Message)
        End Try
        ' Disposed after the Try on both the print and the preview path.
        printPreviewDialog1.Dispose()

    End Sub

    ''' <summary>
    ''' Single-page rental receipt. Arreglo1 holds the installment number at 0, the period at 1, the
    ''' initial total at 2, the amount paid earlier at 3 and the amount charged at 4. Arreglo2 holds
    ''' the contract at 0, the tenant at 1 and 2, the bracketed prefix at 4, the space at 5 and 6,
    ''' the space ID at 7, the complex at 8, the validity at 9 and 10, the installment count at 11,
    ''' the charge method at 12 and the value at 13 and 14. So ptitulo needs 5 fields and pmensaje
    ''' 15.
    ''' </summary>
    Private Sub RecibosPublicidad(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)

        Dim printFont As Font = New Font("Arial", 8, FontStyle.Bold) : Dim corex, corey As Integer
        Dim formato As New StringFormat : Dim formatoc As New StringFormat(StringFormatFlags.NoClip)
        Dim formats As New StringFormat(StringFormatFlags.NoClip)

        formatoc.Alignment = StringAlignment.Center : formats.Alignment = StringAlignment.Near : formato.Alignment = StringAlignment.Far
        corey = 60 : corex = ev.MarginBounds.Left - 10
        Dim Arreglo1(5), Arreglo2(17) As String
        Arreglo1 = Split(ptitulo.ToString, Chr(9)) : Arreglo2 = Split(pmensaje.ToString, Chr(9))

        Dim maxiancho As Integer
        maxiancho = ev.MarginBounds.Width + 140

        ' The period in Arreglo1(1) gives the month from its first two characters, via Val and
        ' Dev_Mes, and the year from its last four.
        corey = TituloRecibos(ev, corey, corex, Page1, "Recibo de Alquiler de Espacios - " & Dev_Mes(Val(Left(Arreglo1(1), 2))) & " " & Right(Arreglo1(1), 4))

        '-----------------------------------------------------------------------------------------------------
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 9, FontStyle.Bold)
        ' The control number is a concatenation without separators: the installment number,
        ' Arreglo2(4), the contract number, and the period with every "-" and "/" removed. For
        ' example, "3", "X", "17" and "a-b/c" give "3X17abc".
        ev.Graphics.DrawString("Control Nro. " & Arreglo1(0) & Arreglo2(4) & Arreglo2(0) & Replace(Replace(Arreglo1(1), "-", ""), "/", ""), printFont, System.Drawing.Brushes.Black, maxiancho, corey, formato)

        corey = corey + printFont.GetHeight(ev.Graphics) + 30
        printFont = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString("Inquilino / Arrendador", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 13, FontStyle.Regular)
        ' The parenthesized Arreglo2(4) comes before the two tenant fields, joined by " - ".
        ev.Graphics.DrawString("(" & Arreglo2(4) & ") " & Arreglo2(1) & " - " & Arreglo2(2), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2

        printFont = New Font("Arial", 10, FontStyle.Bold)
        ev.Graphics.DrawString("Espacio Alquilado / Características", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        printFont = New Font("Arial", 12, FontStyle.Regular)
        ev.Graphics.DrawString(Arreglo2(5) & " " & Arreglo2(6), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Vinculación del Espacio", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2
        printFont = New Font("Arial", 10, FontStyle.Regular)
        ' Arreglo2(7) and Arreglo2(8) tie the rented space to a complex on one line.
        ev.Graphics.DrawString("ID Espacio (" & Arreglo2(7) & ") Vinculado al Conjunto: " & Arreglo2(8), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5

        printFont = New Font("Arial", 8, FontStyle.Bold)
        ev.Graphics.DrawString("Datos del Contrato", printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 9, FontStyle.Regular)
        ev.Graphics.DrawString("Contrato # " & Arreglo2(0) & " Vigencia desde el " & Arreglo2(9) & " hasta el " & Arreglo2(10), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        printFont = New Font("Arial", 9, FontStyle.Regular)
        ' The charge method, installment count and value fields are printed in the order 12, 11,
        ' 13, 14.
        ev.Graphics.DrawString("Forma de Cobro: " & Arreglo2(12) & " ** Cuotas Totales: " & Arreglo2(11) & " ** Valor: " & Arreglo2(13) & " " & Arreglo2(14), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 2

        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, corex, corey)
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

        printFont = New Font("Arial", 8, FontStyle.Bold)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        ev.Graphics.DrawString("Detalle / Conceptos de Cobro", printFont, System.Drawing.Brushes.Black, corex, corey)

        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, corex, corey)

        corey = corey + printFont.GetHeight(ev.Graphics) + 5

        printFont = New Font("Arial", 14, FontStyle.Regular)
        Dim contarita As Integer = 0

        ' The installment number and the full period text are repeated in large type as the charge
        ' line.
        ev.Graphics.DrawString("Cobro de Cuota " & Arreglo1(0) & " de Fecha / Periodo " & Arreglo1(1), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        printFont = New Font("Arial", 20, FontStyle.Regular)
        ' The amount Arreglo1(4) is printed in 20-point type with the Mone label; the same field
        ' feeds the exchange-rate note below.
        ev.Graphics.DrawString("Por " & Arreglo1(4) & " " & Mone.ToString, printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5

        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        printFont = New Font("Arial", 8, FontStyle.Regular)
        ' The initial total and the amount paid earlier are shown as given, with no arithmetic on
        ' them.
        ev.Graphics.DrawString("Total Inicial de Recibo por Cuota " & Mone.ToString & " " & Arreglo1(2), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawString("Total Pagado Previamente " & Mone.ToString & " " & Arreglo1(3), printFont, System.Drawing.Brushes.Black, corex, corey)
        corey = corey + printFont.GetHeight(ev.Graphics) + 1
        ev.Graphics.DrawLine(Pens.Gray, corex, corey, maxiancho, corey)

        corey = corey + printFont.GetHeight(ev.Graphics)
        If PvpEnOtraMOneda = True And Sicoletilla = True Then
            ' The exchange note uses Arreglo1(4), or 0 when it is not numeric.
            printFont = New Font("Arial", 8, FontStyle.Bold)
            Dim verTotal As Double = 0
            If IsNumeric(Arreglo1(4)) = True Then verTotal = CDbl(Arreglo1(4))
            ev.Graphics.DrawString(ColetillaTasaCambio(verTotal, MOnedaSE.ToString, TasaCambioX), printFont, System.Drawing.Brushes.Black, corex, corey)
            corey = corey + printFont.GetHeight(ev.Graphics) + 2
        End If

        printFont = New Font("Arial", 6, FontStyle.Regular)
        corey = corey + printFont.GetHeight(ev.Graphics) + 5
        ev.Graphics.DrawString(MensajeB.ToString, printFont, System.Drawing.Brushes.Black, corex, corey)
        ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), System.Drawing.Brushes.Black, corex, ev.MarginBounds.Bottom + 20)
        ' ItemsImpresos is cleared, and HasMorePages False makes this a one-page document.
        ItemsImpresos = 0
        ev.HasMorePages = False

    End Sub

#End Region

#Region "recibos para POS de impresoras Thermicas en texto"

    ''' <summary>
    ''' DETPAGO is the path of a text file that ReciboPosV prints. It prints without a dialog and
    ''' returns True when Print returns without an exception.
    ''' </summary>
    Public Function ReciboPos(ByVal ImpresoraAsignada As String, ByVal DETPAGO As String) As Boolean

        VarIstrD.Length = 0 : VarIstrD.Append(DETPAGO)

        Try
            Dim pd As New System.Drawing.Printing.PrintDocument
            AddHandler pd.PrintPage, AddressOf ReciboPosV

            ' The named printer is used only when ValPrinter finds it installed; otherwise the
            ' document keeps the system default printer.
            If ValPrinter(ImpresoraAsignada) = True Then
                pd.DefaultPageSettings.PrinterSettings.PrinterName = ImpresoraAsignada
            End If
            pd.Print()

            Return True
        Catch exception As Exception
            ' A printing exception is shown in full (ToString, including the stack trace) and
            ' turned into a False result.
            MsgBox("No se puede imprimir, Error: " & exception.ToString, MsgBoxStyle.Critical, "Error de impresora")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Prints each line of the file named in VarIstrD as plain 8-point Consolas text, cut to 30
    ''' characters, one line every 12 units from the page's top-left corner (0, 0). Everything goes
    ''' on one page, and errors are swallowed, so the page holds whatever was drawn before the
    ''' failure.
    ''' </summary>
    Private Sub ReciboPosV(ByVal sender As System.Object, ByVal ev As PrintPageEventArgs)

        Dim printfont As New Font("Consolas", 8, FontStyle.Regular)
        Dim ysalto As Integer = 12, MaxCarac As Int16 = 30
        Dim lineastotal1 As Integer

        Try
            ' A missing file returns at once, so the printed page is blank.
            If (My.Computer.FileSystem.FileExists(VarIstrD.ToString) = False) Then
                Exit Sub
            End If

            Dim cadena As String
            Dim arreglodatos(6) As String
            Dim numlinea As String

            Dim Constancia As New System.Text.StringBuilder
            Constancia.Length = 0

            Try
                ' File number 1 is also closed in Finally, so a read error still releases it, and
                ' Constancia keeps the lines read up to that point.
                FileOpen(1, VarIstrD.ToString, OpenMode.Input)
                While EOF(1) <> True
                    numlinea = LineInput(1)
                    ' Lines are joined with "|" and split apart again below, so a "|" inside a
                    ' line also breaks it across two printed lines.
                    Constancia.Append(numlinea & "|")
                End While
                FileClose(1)

            Catch ex As Exception
            Finally
                FileClose(1)
            End Try

            ' In Visual Basic, = compares Nothing with a string as "", so an empty file prints
            ' nothing.
            If Constancia.ToString = Nothing Then Exit Sub

            ' For example, file lines "A" and "B" build "A|B|"; the extra "|" makes "A|B||", which
            ' splits into "A", "B", "", "". UBound is 3, so the loop runs 0 to 2 and prints A, B
            ' and one blank line.
            Dim NewV As String() = Split(Constancia.ToString & "|", "|")

            printfont = New Font("Consolas", 8, FontStyle.Regular)

            For h1 = 0 To UBound(NewV) - 1
                ' Left keeps at most MaxCarac characters, and shorter lines print whole. Nothing
                ' checks the page bottom, so lines past it are not printed.
                ev.Graphics.DrawString(Left(NewV(h1), MaxCarac), printfont, System.Drawing.Brushes.Black, 0, lineastotal1)
                lineastotal1 = lineastotal1 + ysalto
            Next
        Catch ex As Exception
        End Try

        ev.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Returns True when at least one installed printer name equals Prntname after trimming spaces
    ''' at both ends; Dok counts the matches.
    ''' </summary>
    Friend Function ValPrinter(ByVal Prntname As String) As Boolean
        Dim Dok As Int16
        For Each ImpreA As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If Trim(Prntname) = Trim(ImpreA) Then
                Dok = Dok + 1
            End If
        Next
        If Dok = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

#End Region

End Class
