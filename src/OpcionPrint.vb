' Prints a DataGridView as a paged table report, and prints cheque layouts, either straight to a
' printer picked in a dialog or into a print preview. MadeReportPrinted and MadeBankingData copy
' their arguments into class fields, build a PrintDocument and attach one PrintPage handler
' (ToPrintStaff, CheckBasic, Checkcomp or CheckBack). That handler reads the fields back while
' drawing. ItemsImpresos and PAGE1 carry progress from one PrintPage call to the next, so the
' entry method must set them before printing starts. Handlers signal failure through
' errorImpresion, which the entry method turns into its Boolean result once Print or the preview
' returns.
Imports System.Drawing.Printing

Public Class OpcionPrint

    ''' <summary>
    ''' Index of the next grid row to draw. It persists between PrintPage calls so each page resumes
    ''' where the previous one stopped, and it goes back to 0 after the last page or an error.
    ''' </summary>
    Dim ItemsImpresos As Integer
    ''' <summary>
    ''' Index of the last grid row to print, not a count: the row loop runs while ItemsImpresos is
    ''' below maximoTotal + 1, so a value of 9 prints rows 0 to 9.
    ''' </summary>
    Dim maximoTotal As Integer
    ''' <summary>
    ''' Page number handed to TituloReportes. It rises by one for each continuation page and is
    ''' reset to 1 when the report ends or fails.
    ''' </summary>
    Dim PAGE1 As Integer
    Dim temprinter As New System.Text.StringBuilder
    ''' <summary>
    ''' Grid that supplies the header texts and cell values.
    ''' </summary>
    Dim Objjt As DataGridView
    Dim ititulo As String
    ''' <summary>
    ''' Subtitle; ToPrintStaff draws it only when it is longer than one character.
    ''' </summary>
    Dim ititulo1 As String
    ''' <summary>
    ''' Font sizes for headers and body rows (nfontsize1) and for the totals row (nfontsize2).
    ''' ToPrintStaff raises values below 6 before building fonts.
    ''' </summary>
    Dim nfontsize1 As Integer = 6
    Dim nfontsize2 As Integer = 6
    ''' <summary>
    ''' Parallel per-column arrays, indexed by printed column: matrices holds the grid column index,
    ''' msizes the cell width, maligment 0 for left alignment or any other value for right, and
    ''' mcurrent the x step from the previous column. Each needs at least UBound(matrices) + 1
    ''' entries.
    ''' </summary>
    Dim matrices() As Integer
    Dim msizes() As Integer
    Dim maligment() As Integer
    Dim mcurrent() As Integer
    ''' <summary>
    ''' When True, ToPrintStaff draws a running row number before the first column and shifts every
    ''' column 10 units right.
    ''' </summary>
    Dim IC1 As Boolean = False
    ''' <summary>
    ''' Totals texts drawn under the report, each right-aligned at an x built from the matching
    ''' mcurr_tot step. MadeBankingData puts the cheque data into this same array, so each entry
    ''' point overwrites what the other stored.
    ''' </summary>
    Dim mtotales() As String
    Dim mcurr_tot() As Integer
    ''' <summary>
    ''' Set by MadeBankingData before Checkcomp is attached: True prints only the cheque text at a
    ''' fixed position, False prints the full payment voucher around it.
    ''' </summary>
    Dim ajustecheque As Boolean = False
    ''' <summary>
    ''' Set by a page handler that catches an exception; the entry methods clear it before printing
    ''' and return its negation.
    ''' </summary>
    Dim errorImpresion As Boolean = False

    ''' <summary>
    ''' Simprime True shows a print dialog and prints on OK; False opens a preview. It returns False
    ''' if a page failed or setup threw. A cancelled dialog returns True, because nothing sets
    ''' errorImpresion on that path.
    ''' </summary>
    Friend Function MadeReportPrinted(ByVal Simprime As Boolean, ByVal objtt1 As DataGridView, ByVal MaximoA As Integer, ByVal titula As String, ByVal titulb As String, ByVal tamañoletra1 As Integer, ByVal tamañoletra2 As Integer, ByVal ncontadorFirst As Boolean, ByVal matrices1() As Integer, ByVal msizes1() As Integer, ByVal mcurrent1() As Integer, ByVal maligment1() As Integer, ByVal mtotales1() As String, ByVal mcurr_tot1() As Integer, ByVal nletterLegal As Short, ByVal nsizepaper As Boolean) As Boolean
        Dim MPageSet As New PageSettings()

        Dim PV As New PrintPreviewDialog
        Dim PD As New PrintDialog

        Dim paperKind1 As PaperKind = New PaperKind
        Dim paperKind2 As PaperKind = New PaperKind

        PD.UseEXDialog = True
        paperKind1 = PaperKind.Letter
        paperKind2 = PaperKind.Legal

        ' All shared print state is reset before the handler is attached, because ToPrintStaff
        ' resumes from ItemsImpresos and PAGE1 on every page.
        maximoTotal = MaximoA
        PAGE1 = 1
        ItemsImpresos = 0
        errorImpresion = False
        Objjt = objtt1
        ititulo = titula
        ititulo1 = titulb
        nfontsize1 = tamañoletra1
        nfontsize2 = tamañoletra2
        IC1 = ncontadorFirst
        matrices = matrices1
        msizes = msizes1
        mcurrent = mcurrent1
        maligment = maligment1
        mtotales = mtotales1
        mcurr_tot = mcurr_tot1


        Dim PrintDoc As New PrintDocument
        PrintDoc.DefaultPageSettings = MPageSet

        PD.Document = PrintDoc

        ' Landscape changes the page's MarginBounds, and with it the width of the title boxes and
        ' rule lines that ToPrintStaff sizes from MarginBounds.Width.
        If nsizepaper = True Then
            PrintDoc.DefaultPageSettings.Landscape = True
        Else
            PrintDoc.DefaultPageSettings.Landscape = False
        End If

        Try
            If Simprime = True Then
                Dim result As DialogResult = PD.ShowDialog

                If result = System.Windows.Forms.DialogResult.OK Then
                    ' The handler is attached only after OK, so a cancelled dialog draws nothing.
                    ' Print runs through every page before returning, so errorImpresion is final
                    ' when the result is read.
                    AddHandler PrintDoc.PrintPage, AddressOf ToPrintStaff
                    PrintDoc.Print()
                End If
            Else
                ' The preview renders every page while ShowDialog is open, and printing from it
                ' renders them again. The second pass starts cleanly only because ToPrintStaff
                ' resets ItemsImpresos and PAGE1 on its last page.
                AddHandler PrintDoc.PrintPage, AddressOf ToPrintStaff

                PV.Document = PrintDoc
                PV.ShowDialog()
            End If

            ' Exceptions inside ToPrintStaff are caught there, so page failures arrive through
            ' errorImpresion, while the Catch below only sees dialog or setup errors.
            MadeReportPrinted = Not errorImpresion
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error de Impresión " & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            MadeReportPrinted = False
            'Error occurred
        End Try
    End Function

    ''' <summary>
    ''' Draws one page per call: heading, title, column headers, as many rows as fit, then either
    ''' totals and footer or a continuation note. It is attached as a PrintPage handler, where its
    ''' Boolean result is discarded, so callers learn of errors only through errorImpresion.
    ''' </summary>
    Friend Function ToPrintStaff(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Dim fontTitle As New Font("Arial", 12, FontStyle.Bold)
        Dim font As New Font("Arial", 8, FontStyle.Bold)
        ' Starts 70 units above the top margin. TituloReportes returns the y below what it draws,
        ' and 10 more is added before the title.
        Dim ypos As Single = ev.MarginBounds.Top - 70
        Dim xpos As Single = 20
        Dim stringFormat As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        Dim stringFormat0 As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        Dim stringFormat1 As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        stringFormat0.Alignment = StringAlignment.Center
        stringFormat1.Alignment = StringAlignment.Near
        stringFormat.Alignment = StringAlignment.Far
        Dim lc1 As New Impresiones

        ypos = lc1.TituloReportes(ev, ypos, xpos, PAGE1) + 10
        ' A Font with size zero or less throws, and row numbers use nfontsize1 - 2, so sizes are
        ' raised first; nfontsize1 then never goes below 6, which gives row numbers at least 4.
        If nfontsize1 < 6 Then
            nfontsize1 = 6
        End If
        If nfontsize2 < 6 Then
            nfontsize2 = 8
        End If


        Try


            ' The title box starts at x 20, is 160 wider than the margin area and centres the text
            ' across that width.
            Dim rect As New Rectangle(xpos, ypos, ev.MarginBounds.Width + 160, fontTitle.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(ititulo.ToUpper, fontTitle, Brushes.Blue, rect, stringFormat0)
            ' An empty or one-character subtitle is skipped, and a 10-unit gap follows the title
            ' instead.
            If ititulo1.Length > 1 Then
                ypos = ypos + fontTitle.GetHeight(ev.Graphics) + 2
                fontTitle = New Font("Arial", 10, FontStyle.Bold)
                rect = New Rectangle(xpos, ypos - 5, ev.MarginBounds.Width + 160, fontTitle.GetHeight(ev.Graphics))
                ev.Graphics.DrawString(ititulo1.ToUpper, fontTitle, Brushes.DarkGray, rect, stringFormat0)
                ypos = ypos + fontTitle.GetHeight(ev.Graphics) + 5
            Else
                ypos = ypos + fontTitle.GetHeight(ev.Graphics) + 10
            End If

            ' UBound of a zero-length array is -1, so the column loops then draw nothing.
            Dim ubo As Integer = UBound(matrices, 1)
            font = New Font("Arial", nfontsize1, FontStyle.Bold)
            xpos = 20
            'NUMERO DE FILAS IMPRESAS
            If IC1 = True Then
                xpos = xpos + 10
                ' A Far-aligned format drawn at a point makes the text end at xpos, so "#" and the
                ' row numbers are right-aligned at x 30.
                ev.Graphics.DrawString("#", New Font("Arial", nfontsize1 - 2, FontStyle.Regular), Brushes.Gray, xpos, ypos + 1, stringFormat)
            End If
            For i = 0 To ubo
                ' Column left edges are cumulative. With IC1 False and mcurrent {0, 150, 80},
                ' columns start at 20, 170 and 250; with IC1 True they start at 30, 180 and 260.
                ' NoClip lets text longer than msizes(i) spill out of its box.
                xpos = xpos + mcurrent(i)
                rect = New Rectangle(xpos, ypos, msizes(i), font.GetHeight(ev.Graphics))
                If maligment(i) = 0 Then
                    ' matrices maps the printed column to the grid column, so grid columns can be
                    ' skipped or reordered.
                    ev.Graphics.DrawString(Objjt.Columns(matrices(i)).HeaderText, font, Brushes.Black, rect, stringFormat1)
                Else
                    ev.Graphics.DrawString(Objjt.Columns(matrices(i)).HeaderText, font, Brushes.Black, rect, stringFormat)
                End If
            Next
            xpos = 20
            ypos = ypos + font.GetHeight(ev.Graphics)
            ev.Graphics.DrawLine(Pens.Gray, xpos, ypos, ev.MarginBounds.Width + 160, ypos)
            font = New Font("Arial", nfontsize1, FontStyle.Regular)

            ' Do...Loop While draws at least one row per page. Rows stop when y comes within 20
            ' units of the bottom margin or after row maximoTotal. A maximoTotal beyond the grid's
            ' last row makes Objjt.Item throw, which lands in the Catch.
            Do

                xpos = 20
                If IC1 = True Then
                    xpos = xpos + 10
                    Using fontNum As New Font("Arial", nfontsize1 - 2, FontStyle.Regular)
                        ' Row numbers are 1-based: row index 0 prints as 1.
                        ev.Graphics.DrawString(ItemsImpresos + 1, fontNum, Brushes.Gray, xpos, ypos + 1, stringFormat)
                    End Using
                End If
                For j = 0 To ubo
                    xpos = xpos + mcurrent(j)
                    rect = New Rectangle(xpos, ypos, msizes(j), font.GetHeight(ev.Graphics))
                    If maligment(j) = 0 Then
                        ' Item takes the column index first, then the row index.
                        ev.Graphics.DrawString(Objjt.Item(matrices(j), ItemsImpresos).Value, font, Brushes.Black, rect, stringFormat1)
                    Else
                        ev.Graphics.DrawString(Objjt.Item(matrices(j), ItemsImpresos).Value, font, Brushes.Black, rect, stringFormat)
                    End If
                Next
                ItemsImpresos = ItemsImpresos + 1
                ' Row pitch is the body font height plus 1 unit.
                ypos = ypos + font.GetHeight(ev.Graphics) + 1
            Loop While (ypos < ev.MarginBounds.Bottom - 20) AndAlso (ItemsImpresos < maximoTotal + 1)

            ' Totals and the closing footer appear only on the page where ItemsImpresos has
            ' passed maximoTotal. Every other page ends with the continuation note and asks for
            ' another page.
            If ItemsImpresos > maximoTotal Then
                xpos = 20
                ' ItemsImpresos is cleared here, and again below, so a second rendering of the
                ' same document begins at row 0.
                ItemsImpresos = 0
                ev.Graphics.DrawLine(Pens.Gray, xpos, ypos, ev.MarginBounds.Width + 160, ypos)
                ypos = ypos + 2
                font = New Font("Arial", nfontsize2, FontStyle.Bold)
                ' The totals use their own layout arrays. With mcurr_tot {300, 120}, the texts end
                ' at x 320 and 440.
                ubo = UBound(mtotales, 1)

                For i = 0 To ubo
                    xpos = xpos + mcurr_tot(i)
                    ev.Graphics.DrawString(mtotales(i), font, Brushes.Black, xpos, ypos, stringFormat)
                Next

                xpos = 20
                ypos = ypos + font.GetHeight(ev.Graphics) + 2
                ypos = ypos + font.GetHeight(ev.Graphics)
                ' The footer is drawn 20 units below the bottom margin, whatever ypos has reached.
                ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), Brushes.Black, xpos, ev.MarginBounds.Bottom + 20)
                ItemsImpresos = 0
                PAGE1 = 1
                ' HasMorePages False ends the job, with PAGE1 back at 1 for the next run.
                ev.HasMorePages = False
            Else
                xpos = 20
                ' The note uses the body font. ItemsImpresos is kept, so the next call continues
                ' from the next undrawn row.
                ypos = ypos + font.GetHeight(ev.Graphics)
                ev.Graphics.DrawString("Continua en la siguiente pagina ... ", font, Brushes.Black, xpos, ypos)
                ypos = ypos + font.GetHeight(ev.Graphics)
                ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), Brushes.Black, xpos, ev.MarginBounds.Bottom + 20)
                PAGE1 += 1
                ev.HasMorePages = True
            End If

            ToPrintStaff = True
        Catch ex As Exception
            ' On failure the row and page state are reset and the flag is set. HasMorePages stays
            ' False, so the job ends after this page.
            ItemsImpresos = 0
            PAGE1 = 1
            errorImpresion = True
            MessageBox.Show(ex.Message, "Error de Impresión", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ToPrintStaff = False
        End Try
    End Function

#Region "Impresion de Cheque"
    ''' <summary>
    ''' casus picks the layout: 0 is the cheque front, 1 the payment voucher with the cheque, 2 the
    ''' cheque alone at its voucher position, and 3 the cheque back. Any other value attaches no
    ''' handler, so nothing is drawn. For 0 to 2, MisDatos1 needs at least 12 entries; for 3 it
    ''' needs at least 3. It returns False when the print dialog is cancelled or printing fails.
    ''' </summary>
    Friend Function MadeBankingData(ByVal Simprime As Boolean, casus As Short, ByVal MisDatos1() As String, ByVal nsizepaper As Boolean) As Boolean
        ' Same flow as MadeReportPrinted, but only PAGE1, mtotales and errorImpresion are set. The
        ' cheque handlers do not read ItemsImpresos or the column arrays.
        Dim MPageSet As New PageSettings()

        Dim PV As New PrintPreviewDialog
        Dim PD As New PrintDialog

        Dim paperKind1 As PaperKind = New PaperKind
        Dim paperKind2 As PaperKind = New PaperKind

        PD.UseEXDialog = True
        paperKind1 = PaperKind.Letter
        paperKind2 = PaperKind.Legal


        PAGE1 = 1
        ' The cheque values reach the handlers through mtotales, replacing any report totals
        ' stored there.
        mtotales = MisDatos1
        errorImpresion = False

        Dim PrintDoc As New PrintDocument
        PrintDoc.DefaultPageSettings = MPageSet

        PD.Document = PrintDoc

        If nsizepaper = True Then
            PrintDoc.DefaultPageSettings.Landscape = True
        Else
            PrintDoc.DefaultPageSettings.Landscape = False
        End If

        Try
            If Simprime = True Then
                Dim result As DialogResult = PD.ShowDialog

                If result = System.Windows.Forms.DialogResult.OK Then
                    ' ajustecheque must be set before Print, because Checkcomp reads it during the
                    ' page. casus 1 and 2 share one handler and differ only in this flag.
                    If casus = 0 Then
                        AddHandler PrintDoc.PrintPage, AddressOf CheckBasic
                    ElseIf casus = 1 Then
                        ajustecheque = False
                        AddHandler PrintDoc.PrintPage, AddressOf Checkcomp
                    ElseIf casus = 2 Then
                        ajustecheque = True
                        AddHandler PrintDoc.PrintPage, AddressOf Checkcomp
                    ElseIf casus = 3 Then
                        AddHandler PrintDoc.PrintPage, AddressOf CheckBack
                    End If
                    PrintDoc.Print()
                Else
                    ' A cancelled dialog returns False here; the preview branch has no such exit.
                    Return False
                End If
            Else
                If casus = 0 Then
                    AddHandler PrintDoc.PrintPage, AddressOf CheckBasic
                ElseIf casus = 1 Then
                    ajustecheque = False
                    AddHandler PrintDoc.PrintPage, AddressOf Checkcomp
                ElseIf casus = 2 Then
                    ajustecheque = True
                    AddHandler PrintDoc.PrintPage, AddressOf Checkcomp
                ElseIf casus = 3 Then
                    AddHandler PrintDoc.PrintPage, AddressOf CheckBack
                End If

                PV.Document = PrintDoc
                PV.ShowDialog()
            End If

            ' CheckBasic and Checkcomp turn their exceptions into errorImpresion. CheckBack has no
            ' Try block, so it never sets it.
            MadeBankingData = Not errorImpresion
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error de Impresión " & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            MadeBankingData = False
            'Error occurred
        End Try
    End Function
    ''' <summary>
    ''' Draws the cheque face alone at fixed positions from the Graphics origin, starting at y 0
    ''' rather than at the margin. Fields from top to bottom: amount, payee, the amount text, the
    ''' place-and-date line and the optional notes.
    ''' </summary>
    Private Sub CheckBasic(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim font As New Font("Arial", 8, FontStyle.Bold)
        Dim ypos As Single = 0
        Dim xpos As Single = 20
        Dim stringFormat As New System.Drawing.StringFormat()
        Dim stringFormat0 As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        Dim stringFormat1 As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        stringFormat0.Alignment = StringAlignment.Center
        stringFormat1.Alignment = StringAlignment.Near
        stringFormat.Alignment = StringAlignment.Far


        Try
            Dim totalnumero As String
            ' The amount is converted before anything is drawn. A non-numeric mtotales(7)
            ' therefore throws into the Catch, which cancels the job before anything is drawn.
            totalnumero = modmain.Num2Text(Format(CDbl(mtotales(7)), "0.00")) & " **** "
            ' mtotales(9) moves the whole cheque down 3 units per step, and Val gives 0 for
            ' non-numeric text. With "4" the rows fall at y 12, 72, 102, 142, 237 and 252.
            ypos = ypos + (Val(mtotales(9)) * 3)

            xpos = 675
            font = New Font("Arial", 12, FontStyle.Bold)
            ' The amount ends at x 675, after the currency from modmain.Mone. "#,##0.00" gives
            ' 1234.5 as 1,234.50, using the current culture's separators.
            ev.Graphics.DrawString(modmain.Mone.ToString & " *** " & Format(CDbl(mtotales(7)), "#,##0.00"), font, Brushes.Black, xpos, ypos, stringFormat)
            ypos = ypos + 60
            xpos = 110
            font = New Font("Arial", 12, FontStyle.Bold)
            ' The payee is uppercased and cut to 120 characters.
            ev.Graphics.DrawString(Left(UCase(mtotales(5)), 120), font, Brushes.Black, xpos, ypos)
            ypos = ypos + 30
            xpos = 105
            font = New Font("Arial", 8, FontStyle.Bold)
            ev.Graphics.DrawString(totalnumero, font, Brushes.Black, xpos, ypos)
            ypos = ypos + 40
            xpos = 55
            font = New Font("Arial", 11, FontStyle.Bold)
            ' mtotales(8), cut to 30 characters, goes before mtotales(0) as "text,  value". When
            ' it is empty, only mtotales(0) is drawn; Checkcomp labels that value as the
            ' collection date.
            If mtotales(8) <> "" Then
                ev.Graphics.DrawString(Left(mtotales(8), 30) & ",  " & mtotales(0), font, Brushes.Black, xpos, ypos)
            Else
                ev.Graphics.DrawString(mtotales(0), font, Brushes.Black, xpos, ypos)
            End If
            ypos = ypos + 95
            xpos = 625
            font = New Font("Arial", 10, FontStyle.Bold)
            ' Only the value 1 in mtotales(10) or mtotales(11) adds the matching note, and both
            ' notes end at x 625.
            If Val(mtotales(10)) = 1 Then
                ev.Graphics.DrawString("No Endosable", font, Brushes.Black, xpos, ypos, stringFormat)
            End If
            ypos = ypos + 15
            font = New Font("Arial", 8, FontStyle.Bold)

            If Val(mtotales(11)) = 1 Then
                ev.Graphics.DrawString("Unicamente para ser depositado en cuenta de Beneficiario", font, Brushes.Red, xpos, ypos, stringFormat)
            End If

            ev.HasMorePages = False
        Catch ex As Exception
            ' Cancel stops the job, and errorImpresion makes MadeBankingData return False.
            ev.Cancel = True
            errorImpresion = True
            MessageBox.Show(ex.Message, "Error de Impresión", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Checkcomp(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim fontTitle As New Font("Arial", 12, FontStyle.Bold)
        Dim font As New Font("Arial", 8, FontStyle.Bold)
        Dim ypos As Single = ev.MarginBounds.Top - 70
        Dim xpos As Single = 20
        Dim stringFormat As New System.Drawing.StringFormat()
        Dim stringFormat0 As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        Dim stringFormat1 As New System.Drawing.StringFormat(StringFormatFlags.NoClip)
        stringFormat0.Alignment = StringAlignment.Center
        stringFormat1.Alignment = StringAlignment.Near
        stringFormat.Alignment = StringAlignment.Far

        Try

            Dim totalnumero As String
            totalnumero = modmain.Num2Text(Format(CDbl(mtotales(7)), "0.00")) & " **** "

            ' Both modes start from fixed y values: 20 for the voucher heading, 381 for the cheque
            ' alone.
            ypos = 20
            If ajustecheque = True Then
                ypos = 381
            Else
                Dim lc1 As New Impresiones
                ypos = lc1.TituloReportes(ev, ypos, xpos, PAGE1) + 10
                xpos = 20
                Dim rect As New Rectangle(xpos, ypos, ev.MarginBounds.Width + 160, fontTitle.GetHeight(ev.Graphics))
                ev.Graphics.DrawString("Comprobante de Egreso".ToUpper, fontTitle, Brushes.Blue, rect, stringFormat0)
                ypos = ypos + 40
                xpos = 20
                font = New Font("Arial", 10, FontStyle.Bold)
                ev.Graphics.DrawString("Datos del Cheque y Beneficiario", font, Brushes.DarkGray, xpos, ypos)
                ypos = ypos + 20
                ev.Graphics.DrawLine(Pens.Gray, xpos, ypos, ev.MarginBounds.Width + 150, ypos)
                ypos = ypos + 5

                ' Labels end at x 190 and values start at x 200, or 540 and 550 for the right
                ' column. The labels show each entry: 0 collection date, 1 cheque number, 2
                ' account number, 3 account holder, 4 bank, 5 payee, 6 purpose, 7 amount.
                xpos = 190
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("Fecha de Emisión:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                ' The emission date comes from lblfecaja on the Main form, not from mtotales.
                ev.Graphics.DrawString(Main.lblfecaja.Text, New Font("Arial", 8, FontStyle.Bold), Brushes.Black, xpos, ypos)

                xpos = 540
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("Fecha de Cobro:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 550
                ev.Graphics.DrawString(mtotales(0), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 190
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("Numero de Cheque:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                ev.Graphics.DrawString(mtotales(1), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, xpos, ypos)
                xpos = 540
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("Numero de Cuenta:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 550
                ev.Graphics.DrawString(mtotales(2), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 190
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("Titular de Cuenta:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                ev.Graphics.DrawString(mtotales(3), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 190
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("Banco:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                ev.Graphics.DrawString(mtotales(4), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 190
                font = New Font("Arial", 9, FontStyle.Regular)
                ev.Graphics.DrawString("Beneficiario:", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                font = New Font("Arial", 9, FontStyle.Bold)
                ev.Graphics.DrawString(Left(UCase(mtotales(5)), 120), font, Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 20
                font = New Font("Arial", 10, FontStyle.Bold)
                ev.Graphics.DrawString("Motivo, Destino y Total en " & modmain.Mone.ToString & " del Cheque", font, Brushes.DarkGray, xpos, ypos)
                ypos = ypos + 20
                ev.Graphics.DrawLine(Pens.Gray, xpos, ypos, ev.MarginBounds.Width + 150, ypos)
                ypos = ypos + 5

                xpos = 190
                font = New Font("Arial", 10, FontStyle.Regular)
                ev.Graphics.DrawString("Destino", font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                font = New Font("Arial", 10, FontStyle.Bold)
                ev.Graphics.DrawString(mtotales(6).ToUpper, font, Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 190
                font = New Font("Arial", 10, FontStyle.Regular)
                ev.Graphics.DrawString("Cheque Por " & modmain.Mone.ToString, font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                font = New Font("Arial", 10, FontStyle.Bold)
                ev.Graphics.DrawString(Format(CDbl(mtotales(7)), "#,##0.00"), font, Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 190
                font = New Font("Arial", 9, FontStyle.Regular)
                ev.Graphics.DrawString("Total en letras " & modmain.Mone.ToString, font, Brushes.Black, xpos, ypos, stringFormat)
                xpos = 200
                font = New Font("Arial", 9, FontStyle.Bold)
                ev.Graphics.DrawString(totalnumero, font, Brushes.Black, xpos, ypos)
                ypos = ypos + 20

                xpos = 20
                font = New Font("Arial", 10, FontStyle.Bold)
                ev.Graphics.DrawString("Guía de Impresión del Cheque", font, Brushes.DarkGray, xpos, ypos)
                ypos = ypos + 20
                ev.Graphics.DrawLine(Pens.Gray, xpos, ypos, ev.MarginBounds.Width + 150, ypos)
                ypos = ypos + 5
            End If
            If ajustecheque = False Then
                xpos = 20
                font = New Font("Arial", 8, FontStyle.Regular)
                ev.Graphics.DrawString("-------- Pegar el cheque Aqui -------", font, Brushes.Gray, xpos, ypos)
                ypos = ypos + 25
                ' The box is 703 wide (xpos 20 + 683) and 319 high, drawn 25 units below the paste
                ' note. The cheque text then starts 18 units inside it, plus the mtotales(9)
                ' offset.
                ev.Graphics.DrawRectangle(Pens.Gray, xpos, ypos, xpos + 683, 319)
                ypos = ypos + 18
            Else
                ' Without the box, the same 43 units (25 + 18) are added, so the cheque text
                ' starts at y 424 plus the mtotales(9) offset.
                ypos = ypos + 43
            End If

            ypos = ypos + (Val(mtotales(9)) * 3)
            xpos = 690
            font = New Font("Arial", 12, FontStyle.Bold)
            ev.Graphics.DrawString(modmain.Mone.ToString & " *** " & Format(CDbl(mtotales(7)), "#,##0.00"), font, Brushes.Black, xpos, ypos, stringFormat)
            ypos = ypos + 60
            xpos = 135
            font = New Font("Arial", 12, FontStyle.Bold)
            ev.Graphics.DrawString(Left(UCase(mtotales(5)), 120), font, Brushes.Black, xpos, ypos)
            ypos = ypos + 30
            xpos = 130
            font = New Font("Arial", 8, FontStyle.Bold)
            ev.Graphics.DrawString(totalnumero, font, Brushes.Black, xpos, ypos)
            ypos = ypos + 40
            xpos = 80
            font = New Font("Arial", 11, FontStyle.Bold)


            If mtotales(8) <> "" Then
                ev.Graphics.DrawString(Left(mtotales(8), 30) & ",  " & mtotales(0), font, Brushes.Black, xpos, ypos)
            Else
                ev.Graphics.DrawString(mtotales(0), font, Brushes.Black, xpos, ypos)
            End If
            ypos = ypos + 95
            xpos = 600
            font = New Font("Arial", 10, FontStyle.Bold)

            If Val(mtotales(10)) = 1 Then
                ev.Graphics.DrawString("No Endosable", font, Brushes.Black, xpos, ypos, stringFormat)
            End If
            ypos = ypos + 15
            font = New Font("Arial", 8, FontStyle.Bold)

            If Val(mtotales(11)) = 1 Then
                ev.Graphics.DrawString("Unicamente para ser depositado en cuenta de Beneficiario", font, Brushes.Red, xpos, ypos, stringFormat)
            End If
            If ajustecheque = False Then
                ' The signature labels and footer appear only on the voucher. They sit 100 and 160
                ' units below the deposit note, at x 100 and 550.
                xpos = 50
                ypos = ypos + 100
                ev.Graphics.DrawString("Recibe Conforme:", New Font("Arial", 6, FontStyle.Bold), Brushes.Black, 100, ypos)
                ev.Graphics.DrawString("Entrega Conforme:", New Font("Arial", 6, FontStyle.Bold), Brushes.Black, 550, ypos)
                ypos = ypos + 60
                font = New Font("Arial", 10, FontStyle.Bold)
                ev.Graphics.DrawString("BENEFICIARIO", font, Brushes.Black, 100, ypos)
                ev.Graphics.DrawString("EMISOR", font, Brushes.Black, 550, ypos)


                xpos = 20
                ypos = ypos + font.GetHeight(ev.Graphics) + 2
                ypos = ypos + font.GetHeight(ev.Graphics)
                ev.Graphics.DrawString("Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.example", New Font("Arial", 6, FontStyle.Regular), Brushes.Black, xpos, ev.MarginBounds.Bottom + 20)
            End If


            ' A cheque layout is always a single page.
            ev.HasMorePages = False
        Catch ex As Exception
            ev.Cancel = True
            errorImpresion = True
            MessageBox.Show(ex.Message, "Error de Impresión", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the endorsement for the back of a cheque at fixed positions from x 20: the
    ''' deposit-only line, then mtotales(0), then mtotales(1) after "De:" cut to 70 characters, then
    ''' mtotales(2) after the bank label. The lines fall at y 410, 420, 435 and 445.
    ''' </summary>
    Private Sub CheckBack(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim ypos As Integer = 400


        ypos = ypos + 10

        ev.Graphics.DrawString("Unicamente para ser depositado en la cuenta ", New Font("Arial", 6, FontStyle.Bold), Brushes.Black, 20, ypos)
        ypos = ypos + 10
        ev.Graphics.DrawString(mtotales(0), New Font("Arial", 8, FontStyle.Bold), Brushes.Black, 20, ypos)
        ypos = ypos + 15
        ev.Graphics.DrawString("De: " & Left(mtotales(1), 70), New Font("Arial", 6, FontStyle.Bold), Brushes.Black, 20, ypos)
        ypos = ypos + 10
        ev.Graphics.DrawString("En el Banco: " & mtotales(2), New Font("Arial", 6, FontStyle.Bold), Brushes.Black, 20, ypos)


        ev.HasMorePages = False


    End Sub
#End Region

End Class
