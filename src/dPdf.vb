' Builds PDF receipts with iTextSharp by drawing every string, box and logo at absolute
' coordinates on the writer's direct content, never through flowing layout. Each function opens a
' file stream, attaches a PdfWriter, draws inside one text block, then closes the document and
' then the stream, in that order. Both functions split their two tab-separated input strings into
' field arrays and read company data, currency and footer text from application-wide values they
' never change. On any exception they delete the partly written file and return False; on success
' they return True.
Imports iTextSharp
Imports iTextSharp.text.pdf
Imports iTextSharp.text

''' <summary>
''' Has no fields, so two calls share only the application-wide values they read; each call builds
''' its own Document, writer and stream.
''' </summary>
Public Class dPdf
    ''' <summary>
    ''' Writes a condominium receipt with one line per row of the grid, adding pages as needed and
    ''' redrawing the full header on each. Grid columns used: 1 description, 2 amount, 3 share, 4
    ''' sign code, 5 category code. T_titulo fields up to index 16 and T_mensaje fields up to index
    ''' 5 must be present.
    ''' </summary>
    Friend Function PDFRecibos(ByVal NombreArchivo As String, ByVal obji As DataGridView, ByVal T_titulo As String, ByVal T_mensaje As String, ByVal Lamoneda As String, ByVal LaTasaCambioPrevia As Double) As Boolean
        ' Margins are zero because nothing uses the document's flow; A4 is 595 by 842 points.
        Dim doc As New Document(PageSize.A4, 0, 0, 0, 0)
        Dim writer As PdfWriter
        Dim salida As IO.FileStream = Nothing
        Dim directCb As PdfContentByte
        Dim bf_helvetica, bf_helvetica_bold, bf_helvetica_bold_Titulos As BaseFont
        Dim px, py As Integer
        Dim p2 As Integer = 1
        Dim dgv = obji

        Try
            ' FileMode.Create truncates an existing file, and FileShare.None keeps other opens out
            ' until the stream is closed.
            salida = New IO.FileStream(NombreArchivo, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
            writer = PdfWriter.GetInstance(doc, salida)
            doc.Open()
            ' Direct content puts the origin at the bottom-left corner, so py counts down as the
            ' layout moves down the page.
            directCb = writer.DirectContent
            doc.NewPage()
            directCb.BeginText()

            px = 35
            py = PageSize.A4.Height
            ' 842 - 60 = 782 is the baseline of the company name on the first page.
            py = py - 60

            ' Split swaps in new arrays sized by the number of tab-separated fields, so the
            ' declared bounds do not matter; reading an index past the last field throws and ends
            ' in the Catch block.
            Dim T_monto(18), T_Msj(18) As String

            T_monto = Split(T_titulo, vbTab)
            T_Msj = Split(T_mensaje, vbTab)

            Dim alto As Integer = PageSize.A4.Height
            ' ancho = 585 serves as the right edge; amount columns are right-aligned at ancho -
            ' 130 = 455 and ancho - 30 = 555.
            Dim ancho As Integer = PageSize.A4.Width - 10
            ' Only the BaseFont is kept, so the 12-point size here is dropped; every
            ' SetFontAndSize call sets the real size. The two bold fonts are built the same way.
            bf_helvetica = FontFactory.GetFont("Helvetica", 12, Font.NORMAL).BaseFont
            bf_helvetica_bold = FontFactory.GetFont("Helvetica", 12, Font.BOLD).BaseFont
            bf_helvetica_bold_Titulos = FontFactory.GetFont("Helvetica", 12, Font.BOLD).BaseFont
            'fuentes

            directCb.SetColorFill(BaseColor.BLUE)
            directCb.SetFontAndSize(bf_helvetica_bold_Titulos, 14)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, px, py, 0)

            Dim LogoStartX As Integer = 20

            ' When no logo exists, LogoStartX stays 20 and the right-aligned header lines end at
            ' 565 instead of 495.
            If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") Then

                Dim img = Image.GetInstance(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg")
                ' The logo's lower-left corner goes to (500, 722) and it is scaled to 70 by 70, so
                ' it reaches 792 beside the name at 782.
                img.SetAbsolutePosition(ancho - 85, py - 60)
                img.ScaleAbsoluteHeight(70)
                img.ScaleAbsoluteWidth(70)
                doc.Add(img)
                LogoStartX = 90

            End If

            directCb.SetColorFill(BaseColor.BLACK)
            directCb.SetFontAndSize(bf_helvetica, 8)
            py = py - 10
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, IDpais.ToString & " " & RifEmpresa.ToString, px, py, 0)
            py = py - 8
            directCb.SetFontAndSize(bf_helvetica, 6)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, px, py, 0)
            py = py - 7
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, px, py, 0)

            '***************************************************************

            py = py - 10

            directCb.SetFontAndSize(bf_helvetica_bold_Titulos, 12)
            ' The first two characters of T_monto(0) go to Dev_Mes as a number and the last four
            ' are printed after it, so the field is read as MM?YYYY.
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Recibo de Condominio - " & Dev_Mes(Val(Strings.Left(T_monto(0), 2))) & " " & Strings.Right(T_monto(0), 4), (ancho - LogoStartX), py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Control Nro. # " & T_monto(1), ancho - LogoStartX, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Fecha: " & Main.lblfecaja.Text, ancho - LogoStartX, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 6)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina: " & p2, ancho - LogoStartX, py, 0)

            py = py - 20
            directCb.SetFontAndSize(bf_helvetica_bold, 10)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Conjunto: " & T_Msj(0), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica_bold, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Propietario", px + 5, py, 0)
            py = py - 8
            directCb.SetFontAndSize(bf_helvetica, 8)
            ' Prints T_monto(4) in parentheses followed by T_monto(2).
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "(" & T_monto(4) & ") " & T_monto(2), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica_bold, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Inmueble", px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 10)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, T_monto(3), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica_bold, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Alicuota", px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, T_monto(6), px + 5, py, 0)
            py = py - 5

            px = 35
            directCb.SetLineWidth(0.8F)
            ' The 75-point box is drawn upward from py; the seven steps after the "Conjunto" line
            ' add up to 63, so its top sits 12 points above that baseline and frames the whole
            ' block. On page one the box bottom is at 634.
            directCb.Rectangle(px, py, ancho - 60, 75)
            directCb.Stroke()
            py = py - 20

            directCb.SetFontAndSize(bf_helvetica_bold, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Conceptos", px + 2, py, 0)
            ' These headers sit on the same right edges as the row values and the totals below.
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Monto " & Mone.ToString, ancho - 130, py, 0)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Parte " & Mone.ToString, ancho - 30, py, 0)
            py = py - 3
            directCb.SetLineWidth(0.5F)
            directCb.Rectangle(px, py, ancho - 60, 12)
            directCb.Stroke()
            ' The first item row on page one is drawn at y 601.
            py = py - 10

            ' Starting empty makes the first row print a category heading, unless its category
            ' text is itself empty.
            Dim CatAnterior As String = ""
            Dim k, t As Integer
            Dim CatActual, NombreFila, PrefFila, PrefPorc, MontoFila As String
            k = 0
            directCb.SetFontAndSize(bf_helvetica, 8)
            ' Rows are drawn in grid order; with no rows the loop is skipped and only the footer
            ' follows the column header.
            For i = 0 To dgv.RowCount - 1
                NombreFila = ""
                PrefFila = ""
                ' TitulCat turns the column 5 code into the heading text that groups rows.
                CatActual = TitulCat(dgv.Item(5, i).Value)
                MontoFila = dgv.Item(2, i).Value

                ' Category code 4 marks the row with "**", which the footer legend explains.
                If Val(dgv.Item(5, i).Value) = 4 Then
                    PrefFila = "**"
                    k = k + 1
                End If

                ' Sign code 1 gives "[-]", 2 gives "[  ]", and any other value, empty included,
                ' gives "[+]".
                PrefPorc = "[+]"
                If Val(dgv.Item(4, i).Value) = 1 Then
                    PrefPorc = "[-]"
                Else
                    If Val(dgv.Item(4, i).Value) = 2 Then
                        PrefPorc = "[  ]"
                    End If
                End If

                px = 35

                ' A heading appears only when the category differs from the previous row's, so
                ' rows must arrive grouped by category; a category seen again later gets a second
                ' heading. The marker shown is the one from the first row of each run, and each
                ' heading costs 8 points.
                If CatActual <> CatAnterior Then
                    directCb.SetFontAndSize(bf_helvetica_bold, 6)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, CatActual & "  " & PrefPorc, px, py, 0)
                    py = py - 8
                    CatAnterior = CatActual
                    directCb.SetFontAndSize(bf_helvetica, 8)
                End If

                px = px + 10
                ' The row number ends at x 45 and the description starts at x 50.
                directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, i + 1, px, py, 0)
                px = px + 5

                NombreFila = PrefFila & " " & dgv.Item(1, i).Value
                directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Strings.Left(NombreFila, 50), px, py, 0)

                If NombreFila.Length > 50 Then
                    py = py - 10
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Strings.Mid(NombreFila, 51, 50), px, py, 0)
                End If

                ' When the description wrapped, the amounts line up with its second line because
                ' py has already moved down.
                directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, MontoFila, ancho - 130, py, 0)
                directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, dgv.Item(3, i).Value, ancho - 30, py, 0)
                ' Page break once a row lands within one row step (9 points) of y 150, the fixed
                ' height where the footer starts, so the item list does not run into the legend
                ' and totals. The text block
                ' is closed before NewPage and reopened after it, and the whole header is redrawn
                ' so every page carries the company, period, control number and page count.
                If py - 9 > 150 Then
                Else
                    py = py - 30
                    directCb.SetFontAndSize(bf_helvetica, 8)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Continua en la siguiente pagina ... ", px, py, 0)
                    py = py - 10
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Sistemas DordaBex - Condominios 1.0.9, Impreso el " & Today.Date, px, py, 0)
                    directCb.EndText()
                    doc.NewPage()
                    directCb.BeginText()
                    ' p2 is the page number printed in the redrawn header.
                    p2 = p2 + 1

                    px = 35
                    ' Continued pages start 40 points below the top (y 802), not 60, so the header
                    ' sits 20 points higher than on page one. After the 9-point step at the end of
                    ' the loop, the next row lands at 612.
                    py = PageSize.A4.Height

                    directCb.SetColorFill(BaseColor.BLACK)

                    py = py - 40

                    directCb.SetColorFill(BaseColor.BLUE)
                    directCb.SetFontAndSize(bf_helvetica_bold_Titulos, 14)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, px, py, 0)

                    ' Reset so the header column falls back to 565 if the logo file has gone
                    ' missing since page one.
                    LogoStartX = 20

                    If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") Then

                        Dim img1 = Image.GetInstance(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg")
                        img1.SetAbsolutePosition(ancho - 85, py - 60)
                        img1.ScaleAbsoluteHeight(70)
                        img1.ScaleAbsoluteWidth(70)
                        doc.Add(img1)
                        LogoStartX = 90

                    End If

                    directCb.SetColorFill(BaseColor.BLACK)
                    directCb.SetFontAndSize(bf_helvetica, 8)
                    py = py - 10
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, IDpais.ToString & " " & RifEmpresa.ToString, px, py, 0)
                    py = py - 8
                    directCb.SetFontAndSize(bf_helvetica, 6)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, px, py, 0)
                    py = py - 7
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, px, py, 0)

                    '***************************************************************

                    py = py - 10

                    directCb.SetFontAndSize(bf_helvetica_bold_Titulos, 12)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Recibo de Condominio - " & Dev_Mes(Val(Strings.Left(T_monto(0), 2))) & " " & Strings.Right(T_monto(0), 4), ancho - LogoStartX, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica, 8)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Control Nro. # " & T_monto(1), ancho - LogoStartX, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica, 8)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Fecha: " & Main.lblfecaja.Text, ancho - LogoStartX, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica, 6)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina: " & p2, ancho - LogoStartX, py, 0)

                    py = py - 20
                    directCb.SetFontAndSize(bf_helvetica_bold, 10)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Conjunto: " & T_Msj(0), px + 5, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica_bold, 7)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Propietario", px + 5, py, 0)
                    py = py - 8
                    directCb.SetFontAndSize(bf_helvetica, 8)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "(" & T_monto(4) & ") " & T_monto(2), px + 5, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica_bold, 7)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Inmueble", px + 5, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica, 10)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, T_monto(3), px + 5, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica_bold, 7)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Alicuota", px + 5, py, 0)
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica, 8)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, T_monto(6), px + 5, py, 0)
                    py = py - 5

                    px = 35
                    directCb.SetLineWidth(0.8F)
                    directCb.Rectangle(px, py, ancho - 60, 75)
                    directCb.Stroke()
                    py = py - 20

                    directCb.SetFontAndSize(bf_helvetica_bold, 8)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Conceptos", px + 2, py, 0)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Monto " & Mone.ToString, ancho - 130, py, 0)
                    directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Parte " & Mone.ToString, ancho - 30, py, 0)
                    py = py - 3
                    directCb.SetLineWidth(0.5F)
                    directCb.Rectangle(px, py, ancho - 60, 12)
                    directCb.Stroke()
                    py = py - 10
                    directCb.SetFontAndSize(bf_helvetica, 8)


                End If

                ' Each row, including one that just caused a page break, moves the cursor down 9
                ' points.
                py = py - 9

            Next

            px = 35


            ' The footer is always drawn from y 150 on the last page, wherever the rows ended; the
            ' page-break test keeps rows from running into it.
            py = 150
            directCb.SetFontAndSize(bf_helvetica, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Leyenda:  (**) Cuota Especial    [+] Créditos    [-] Débitos  [ ] información", px, py, 0)
            py = py - 2
            directCb.SetLineWidth(0.3F)
            px = px - 5
            ' A rectangle with zero height stroked at x 30 and width 555 draws a rule from 30 to
            ' 585.
            directCb.Rectangle(px, py, ancho - 30, 0)
            directCb.Stroke()
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Recibos Pendientes ", px, py, 0)

            py = py - 10
            ' t becomes a second y cursor for the left-hand lines, so py stays on the "Totales"
            ' baseline: debt at 128, interest at 118, totals at 128.
            t = py
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Deuda actual " & Mone.ToString & " " & T_monto(10), px, t, 0)
            t = t - 10
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Intereses de Mora " & T_Msj(2) & " % " & Mone.ToString & " " & T_monto(11), px, t, 0)
            ' From here on t is an x position, the left edge of the totals block.
            t = 250

            directCb.SetFontAndSize(bf_helvetica_bold, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Totales " & Mone.ToString, t, py, 0)
            directCb.SetFontAndSize(bf_helvetica, 8)
            ' T_monto(16) goes under the amount column; T_monto(12) goes under the share column
            ' and is repeated as the receipt total.
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, T_monto(16), ancho - 130, py, 0)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, T_monto(12), ancho - 30, py, 0)
            py = py - 2
            directCb.SetLineWidth(0.5F)
            ' The box starts at x 244 and is 585 - 250 - 14 = 321 wide, so it ends at 565.
            directCb.Rectangle(t - 6, py, ancho - t - 14, 12)
            directCb.Stroke()
            py = py - 17
            directCb.SetFontAndSize(bf_helvetica_bold, 12)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Total Recibo " & Mone.ToString & "  " & T_monto(12), ancho - 30, py, 0)
            py = py - 5

            ' The exchange-rate line is added only when PvpEnOtraMOneda is set; the total goes to
            ' ColetillaTasaCambio as 0 whenever T_monto(12) is not numeric.
            If PvpEnOtraMOneda Then
                py = py - 15
                Dim PesoTemp As Double = 0
                If IsNumeric(T_monto(12)) Then PesoTemp = T_monto(12)

                directCb.SetFontAndSize(bf_helvetica_bold, 8)
                directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, ColetillaTasaCambio(PesoTemp, Lamoneda, LaTasaCambioPrevia), ancho - 30, py, 0)
                py = py - 5
            End If

            directCb.SetLineWidth(1.0F)
            ' The 18-point box is drawn up from the current py. Without the exchange line it runs
            ' from 104 to 122 around the total at 109; with it, it runs from 84 to 102 around the
            ' exchange line at 89.
            directCb.Rectangle(t - 6, py, ancho - t - 14, 18)
            py = py - 15
            directCb.Stroke()
            ' An empty T_Msj(5) leaves out the payment-details text and its contact line.
            If T_Msj(5) = "" Then
            Else
                directCb.SetFontAndSize(bf_helvetica, 6)
                directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, T_Msj(5), px + 5, py, 0)
                py = py - 8
                Dim Cta As String = ""
                ' If the text begins with "Datos para Pagos", the contact values come from
                ' T_Msj(3) and T_Msj(4). Otherwise they come from the company's own values, and
                ' T_Msj(3) and T_Msj(4) only decide whether each one appears. When both appear
                ' they are joined with "  ***  ".
                If Strings.Left(T_Msj(5), 16) = "Datos para Pagos" Then
                    If T_Msj(3) <> "" Then Cta = "Correo:" & T_Msj(3) & "  ***  "
                    If T_Msj(4) <> "" Then Cta = Cta & "Redes Sociales:" & T_Msj(4)
                Else
                    If T_Msj(3) <> "" Then Cta = "Correo:" & CorreoEmp.ToString & "  ***  "
                    If T_Msj(4) <> "" Then Cta = Cta & "Redes Sociales:" & socilanetempresa.ToString
                End If


                directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Cta, px + 5, py, 0)
                py = py - 10
            End If

            directCb.SetFontAndSize(bf_helvetica, 7)
            ' MensajeB is printed on every receipt, followed by the small product line.
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, MensajeB.ToString, px + 5, py, 0)
            py = py - 8
            directCb.SetFontAndSize(bf_helvetica, 5)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.com", px, py, 0)

            directCb.EndText()

            ' The document is closed before the stream so the PDF is fully written before the file
            ' handle is released.
            writer.Flush()
            doc.Close()
            salida.Close()

            ' True is set only after the stream has closed, so a caller that gets True can open
            ' the file.
            PDFRecibos = True

        Catch ex As Exception
            ' The writer does not close the file stream, so it is closed after the document. The
            ' file was opened with FileShare.None, so it cannot be deleted while still open. A failed delete is
            ' ignored and the caller only sees False.
            If IO.File.Exists(NombreArchivo) Then
                ' If the stream was never created, the file may not exist and this cleanup is
                ' skipped.
                If doc.IsOpen Then doc.Close()
                If salida IsNot Nothing Then salida.Close()
                Try
                    IO.File.Delete(NombreArchivo)
                Catch exx As Exception

                End Try


            End If
            PDFRecibos = False
        Finally

            ' This only drops the references; the stream has already been closed in the Try or
            ' Catch path.
            directCb = Nothing
            writer = Nothing
            doc = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Writes a one-page rental receipt from the two tab-separated strings alone, with no grid and
    ''' no page breaks. T_titulo fields up to index 4 and T_mensaje fields up to index 14 must be
    ''' present; otherwise the exception deletes the file and False is returned.
    ''' </summary>
    Friend Function PDFReciboPublicity(ByVal NombreArchivo As String, ByVal T_titulo As String, ByVal T_mensaje As String, ByVal Lamoneda As String, ByVal Latasicambio As Double) As Boolean
        Dim doc As New Document(PageSize.A4, 0, 0, 0, 0)
        Dim writer As PdfWriter
        Dim salida As IO.FileStream = Nothing
        Dim directCb As PdfContentByte
        Dim bf_helvetica, bf_helvetica_bold, bf_helvetica_bold_Titulos As BaseFont
        Dim px, py As Integer
        Dim p2 As Integer = 1
        Try
            salida = New IO.FileStream(NombreArchivo, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
            writer = PdfWriter.GetInstance(doc, salida)
            doc.Open()
            directCb = writer.DirectContent

            doc.NewPage()
            directCb.BeginText()

            px = 35
            py = PageSize.A4.Height
            ' Same starting baseline as the condominium receipt, 782, so the two headers line up
            ' the same way.
            py = py - 60

            Dim T_monto(18), T_Msj(18) As String

            T_monto = Split(T_titulo, vbTab)
            T_Msj = Split(T_mensaje, vbTab)

            Dim alto As Integer = PageSize.A4.Height
            Dim ancho As Integer = PageSize.A4.Width - 10
            bf_helvetica = FontFactory.GetFont("Helvetica", 12, Font.NORMAL).BaseFont
            bf_helvetica_bold = FontFactory.GetFont("Helvetica", 12, Font.BOLD).BaseFont
            bf_helvetica_bold_Titulos = FontFactory.GetFont("Helvetica", 12, Font.BOLD).BaseFont


            directCb.SetColorFill(BaseColor.BLUE)

            directCb.SetFontAndSize(bf_helvetica_bold_Titulos, 14)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, NombreEmpresa.ToString, px, py, 0)

            Dim LogoStartX As Integer = 20

            If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") Then

                Dim img = Image.GetInstance(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg")
                img.SetAbsolutePosition(ancho - 85, py - 60)
                img.ScaleAbsoluteHeight(70)
                img.ScaleAbsoluteWidth(70)
                doc.Add(img)
                LogoStartX = 90

            End If

            directCb.SetColorFill(BaseColor.BLACK)
            directCb.SetFontAndSize(bf_helvetica, 8)
            py = py - 10
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, IDpais.ToString & " " & RifEmpresa.ToString, px, py, 0)
            py = py - 8
            directCb.SetFontAndSize(bf_helvetica, 6)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, DirEmpresa.ToString, px, py, 0)
            py = py - 7
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, TelEmpresa.ToString, px, py, 0)

            py = py - 10

            ' Tit and Men are new splits of the same two strings, so Tit(i) is the same field as
            ' T_monto(i); the declared bounds are replaced by Split.
            Dim Tit(5) As String
            Dim Men(17) As String

            Tit = Split(T_titulo, vbTab)
            Men = Split(T_mensaje, vbTab)

            directCb.SetFontAndSize(bf_helvetica_bold_Titulos, 12)
            ' Tit(1) gives the period: its first two characters go to Dev_Mes and its last four
            ' are printed after them.
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Recibo de Alquiler de Espacios - " & Dev_Mes(Val(Strings.Left(Tit(1), 2))) & " " & Strings.Right(Tit(1), 4), ancho - LogoStartX, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            ' The control number joins Tit(0), Men(4), Men(0) and Tit(1) with dashes and slashes
            ' removed. For example "3", "A", "45" and "MM-YYYY" give "3A45MMYYYY".
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Control Nro. # " & Tit(0) & Men(4) & Men(0) & Replace(Replace(Tit(1), "-", ""), "/", ""), ancho - LogoStartX, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Fecha: " & Main.lblfecaja.Text, ancho - LogoStartX, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 6)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, "Pagina: " & p2, ancho - LogoStartX, py, 0)
            py = py - 30

            directCb.SetFontAndSize(bf_helvetica_bold, 10)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Inquilino / Arrendador", px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            ' Prints Men(4) in parentheses, then Men(1), a dash and Men(2).
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "(" & Men(4) & ")" & Space(1) & Men(1) & " - " & Men(2), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica_bold, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Espacio Alquilado / Características", px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 10)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, Men(5) & Space(1) & Men(6), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica_bold, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Vinculación del Espacio", px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "ID Espacio (" & Men(7) & ") Vinculado al Conjunto: " & Men(8), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica_bold, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Datos del Contrato", px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Contrato # " & Men(0) & " Vigencia desde el " & Men(9) & " hasta el " & Men(10), px + 5, py, 0)
            py = py - 10
            directCb.SetFontAndSize(bf_helvetica, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Forma de Cobro: " & Men(12) & " ** Cuotas Totales: " & Men(11) & " ** Valor: " & Men(13) & Space(1) & Men(14), px + 5, py, 0)
            py = py - 5

            px = 35
            directCb.SetLineWidth(0.8F)
            ' The nine steps after the tenant heading add up to 85, so the 99-point box rises 14
            ' points above that heading's baseline.
            directCb.Rectangle(px, py, ancho - 60, 99)
            directCb.Stroke()
            py = py - 20

            directCb.SetFontAndSize(bf_helvetica_bold, 8)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Detalle / Conceptos de Cobro", px + 2, py, 0)
            py = py - 3
            directCb.SetLineWidth(0.5F)
            directCb.Rectangle(px, py, ancho - 60, 12)
            directCb.Stroke()
            py = py - 15


            px = 35
            directCb.SetFontAndSize(bf_helvetica_bold, 14)
            ' The quota number and period come from Tit(0) and Tit(1), and the amount on the next
            ' line from Tit(4).
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Cobro de Cuota " & Tit(0) & " de Fecha / Periodo " & Tit(1), px, py, 0)
            py = py - 15

            directCb.SetFontAndSize(bf_helvetica_bold, 15)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Por " & Tit(4) & Space(1) & Mone.ToString, px, py, 0)
            py = py - 8

            directCb.SetFontAndSize(bf_helvetica, 8)


            px = 35
            ' The footer starts at a fixed y 150; the body above it has a fixed number of lines,
            ' so it cannot reach the footer.
            py = 150

            directCb.SetFontAndSize(bf_helvetica, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Total Inicial de Recibo por Cuota " & Mone.ToString & Space(1) & Tit(2), px, py, 0)
            ' The next line goes to 141, or to 121 when the exchange-rate line is inserted at 126.
            py = py - 9

            If PvpEnOtraMOneda Then
                py = py - 15
                Dim PesoTemp As Double = 0
                ' T_monto(2) is the same field as Tit(2), the initial total printed just above.
                If IsNumeric(T_monto(2)) Then PesoTemp = T_monto(2)

                directCb.SetFontAndSize(bf_helvetica_bold, 8)
                directCb.ShowTextAligned(PdfContentByte.ALIGN_RIGHT, ColetillaTasaCambio(PesoTemp, Lamoneda, Latasicambio), ancho - 30, py, 0)
                py = py - 5
            End If

            directCb.SetFontAndSize(bf_helvetica, 7)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Total Pagado Previamente " & Mone.ToString & Space(1) & Tit(3), px, py, 0)

            py = py - 2
            directCb.SetLineWidth(0.3F)
            px = px - 5
            ' The same zero-height rule as on the condominium receipt, from x 30 to 585.
            directCb.Rectangle(px, py, ancho - 30, 0)
            directCb.Stroke()
            py = py - 10
            Dim t As Integer = 250

            directCb.SetFontAndSize(bf_helvetica, 7)
            ' t is not used below this point.
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, MensajeB.ToString, px + 5, py, 0)
            py = py - 8
            directCb.SetFontAndSize(bf_helvetica, 5)
            directCb.ShowTextAligned(PdfContentByte.ALIGN_LEFT, "Sistemas DordaBex - Condominios  Versión 1.0.9 Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.com", px, py, 0)

            directCb.EndText()

            ' Same order as in the other function: flush, close the document, then close the
            ' stream.
            writer.Flush()
            doc.Close()
            salida.Close()

            PDFReciboPublicity = True

        Catch ex As Exception
            ' Cleanup matches the other function: close what is open, try to delete the file, and
            ' ignore a failed delete.
            If IO.File.Exists(NombreArchivo) Then
                If doc.IsOpen Then doc.Close()
                If salida IsNot Nothing Then salida.Close()
                Try
                    IO.File.Delete(NombreArchivo)
                Catch exx As Exception

                End Try
            End If

            PDFReciboPublicity = False

        Finally
            ' Only references are cleared here; the stream was already closed in the Try or Catch
            ' path.
            directCb = Nothing
            writer = Nothing
            doc = Nothing

        End Try

    End Function

End Class
