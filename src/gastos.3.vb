' Lists expense records from the listagastos table for a chosen period, shows them in the Dbcompra
' grid with a running total, and lets the user export, print or open a row. InicioInforme fills
' cmbmoving with the period options, and choosing one makes cmbmoving_SelectedIndexChanged set
' date1/date2 and call seleccionar, which writes the report caption into lblopcione. btnsearch
' then calls ListarGastos, which turns those dates into a text match on gfecha and fills the grid.
' After that it calls hISTORICO_SUMA for the totals. The selected row index (slrow) and the
' lblopcione caption are shared with the open, export and print handlers, while tlsave and
' tlcancel being enabled block listing and opening.
Imports MySql.Data.MySqlClient


Partial Public Class gastos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the connection opens and the fill succeeds, otherwise the function's
    ''' default False; the grid columns are rebuilt on every call and their order must match the
    ''' value order passed to Rows.Add below.
    ''' </summary>
    Private Function ListarGastos(ByVal fecha1 As String, ByVal fecha2 As String, ByVal MyOpcion1 As String) As Boolean
        Dbcompra.Columns.Clear()
        Dbcompra.Columns.Add(0, "Referencia")
        Dbcompra.Columns.Add(1, "Fecha")
        Dbcompra.Columns.Add(2, "Docmto. #")
        Dbcompra.Columns.Add(3, "Control #")
        Dbcompra.Columns.Add(4, "ID")
        Dbcompra.Columns.Add(5, "Proveedor")
        ' Column 6 takes its header from IDpais and is filled with gprovrif.
        Dbcompra.Columns.Add(6, IDpais.ToString)
        Dbcompra.Columns.Add(7, "F. Vence")
        Dbcompra.Columns.Add(8, "Descripción")
        Dbcompra.Columns.Add(9, "Total Gasto " & Mone.ToString)
        Dbcompra.Columns.Add(10, "Tipo")
        Dbcompra.Columns.Add(11, "Usuario")
        Dbcompra.Columns.Add(12, "Equipo")
        Dbcompra.Columns.Add(13, "Fact. Afec")
        Dbcompra.Columns.Add(14, "Tipo Doc")
        Dbcompra.Columns.Add(15, "Tipo Acc")
        Dbcompra.Columns.Add(16, "Tipo Cuenta")
        Dbcompra.Columns.Add(17, "Total Pagado " & Mone.ToString)

        Dbcompra.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Defaults to an exact text match of gfecha against fecha1, which the day options (HOY,
        ' AYER, EL DIA) keep.
        Dim MyValor1 As String = fecha1
        Dim MyValor2 As String = ""
        Dim Myfecha As String = "gfecha =@gvalor1"

        If MyOpcion1 = "HOY" Or MyOpcion1 = "AYER" Or MyOpcion1 = "EL DIA" Then
            Myfecha = "gfecha =@gvalor1"
        ElseIf MyOpcion1 = "MES ACTUAL" Or MyOpcion1 = "MES ANTERIOR" Or MyOpcion1 = "MES" Then
            ' EF_fechas picks which text layout gfecha is matched in: when True the month sits in
            ' characters 1–2 and the year in 7–10 (MM/DD/YYYY), so month and year are compared
            ' separately; otherwise characters 4–10 hold MM/YYYY of a DD/MM/YYYY text and are
            ' compared as one piece.
            If EF_fechas(fecha1) = True Then
                Myfecha = "substring(gfecha,1,2)=@gvalor1  and substring(gfecha,7,4)=@gvalor2"
                MyValor1 = Microsoft.VisualBasic.Left(fecha1, 2)
                MyValor2 = Mid(fecha1, 7, 4)
            Else
                Myfecha = "substring(gfecha,4,7)=@gvalor1"
                MyValor1 = Mid(fecha1, 4, 7)
            End If
        ElseIf MyOpcion1 = "AÑO ACTUAL" Or MyOpcion1 = "AÑO ANTERIOR" Then
            ' Mid(fecha1, 7, 11) reads from character 7 to the end (at most 11 characters), so a
            ' 10-character date yields just its 4-digit year, and the SQL substring takes the same
            ' slice of gfecha.
            Myfecha = "substring(gfecha,7,11)=@gvalor1"
            MyValor1 = Mid(fecha1, 7, 11)
        ElseIf MyOpcion1 = "POR RANGO" Then
            If EF_fechas(fecha1) = True Then
                ' Both the stored text and the two bounds are rearranged into YYYY/MM/DD so that
                ' string BETWEEN (inclusive at both ends) orders them chronologically; the two
                ' branches differ only in where day and month are read from.
                Myfecha = " CONCAT(substring(gfecha,7,4), '/', substring(gfecha,1,2), '/', substring(gfecha,4,2)) BETWEEN @gvalor1 and @gvalor2"
                MyValor1 = Mid(fecha1, 7, 4) & "/" & Mid(fecha1, 1, 2) & "/" & Mid(fecha1, 4, 2)
                MyValor2 = Mid(fecha2, 7, 4) & "/" & Mid(fecha2, 1, 2) & "/" & Mid(fecha2, 4, 2)
            Else
                Myfecha = " CONCAT(substring(gfecha,7,4), '/', substring(gfecha,4,2), '/', substring(gfecha,1,2)) BETWEEN @gvalor1 and @gvalor2"
                MyValor1 = Mid(fecha1, 7, 4) & "/" & Mid(fecha1, 4, 2) & "/" & Mid(fecha1, 1, 2)
                MyValor2 = Mid(fecha2, 7, 4) & "/" & Mid(fecha2, 4, 2) & "/" & Mid(fecha2, 1, 2)
            End If
        Else
            ' An unrecognised option is reset to HOY, and MyValor1 still holds fecha1, so the
            ' query becomes an exact-day match on fecha1.
            cmbmoving.Text = "HOY"
            Myfecha = "gfecha =@gvalor1"
        End If
        Dim Myopcion As String = ""
        Dim MyParam As String = ""
        Dim bnumorden As String = ""
        ' Appended to every branch, so each listing is also limited to rows whose gidcjto equals
        ' IdCjtoActual.
        Myopcion = " and gidcjto=" & IdCjtoActual

        Myfecha = Myfecha + Myopcion
        ' If the connection fails nothing runs, the grid keeps its previous rows and the function
        ' returns False.
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then
        Else

            MyData = New DataTable
            MyCommand.Connection = CoN
            ' MyCommand is shared, so old parameters are cleared first; @gvalor2 is always added,
            ' left empty when the chosen condition does not use it.
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@gvalor1", MyValor1)
            MyCommand.Parameters.AddWithValue("@gvalor2", MyValor2)
            ' gfecha is sorted as text, so "Desc" orders by the characters of the stored date
            ' rather than by a date value.
            MyCommand.CommandText = "select * from listagastos where " & Myfecha & " order by gfecha Desc;"
            MyAdapter.SelectCommand = MyCommand
            Try
                MyAdapter.Fill(MyData)
                ' Rows are cleared only after Fill succeeds, so a failed query leaves the previous
                ' list on screen.
                Dbcompra.Rows.Clear()

                If MyData.Rows.Count > 0 Then
                    Dim cont As Integer
                    For cont = 0 To MyData.Rows.Count - 1
                        ' Values are added in grid column order; the two totals (9, 17) and
                        ' gequipo (12) go through Reemplazardecimales, and gnota and gintro go
                        ' through Val, so non-numeric text there shows as 0.
                        Dbcompra.Rows.Add(MyData.Rows(cont).Item("gref").ToString, MyData.Rows(cont).Item("gfecha").ToString, MyData.Rows(cont).Item("gnumerof").ToString, MyData.Rows(cont).Item("gncontrol").ToString, MyData.Rows(cont).Item("gidprov").ToString, MyData.Rows(cont).Item("gprovnombre").ToString, MyData.Rows(cont).Item("gprovrif").ToString, MyData.Rows(cont).Item("gfechavence").ToString, MyData.Rows(cont).Item("gdescribe").ToString, Reemplazardecimales(MyData.Rows(cont).Item("gbtotalgen").ToString), MyData.Rows(cont).Item("gtipo").ToString, MyData.Rows(cont).Item("gusuario").ToString, Reemplazardecimales(MyData.Rows(cont).Item("gequipo").ToString), MyData.Rows(cont).Item("gnafect").ToString, Val(MyData.Rows(cont).Item("gnota").ToString), Val(MyData.Rows(cont).Item("gintro").ToString), MyData.Rows(cont).Item("gstatus").ToString, Reemplazardecimales(MyData.Rows(cont).Item("gpagado").ToString))


                    Next
                End If
                ' The connection is closed before summing because hISTORICO_SUMA reads only the
                ' grid, not the database.
                CN_Close(CoN)
                hISTORICO_SUMA()
                ListarGastos = True

            Catch ex As Exception
                ' On any query error the connection is still closed and the message shown; the
                ' function then returns False.
                CN_Close(CoN)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gastos / Servicios")
            End Try
        End If
        Return ListarGastos

    End Function

    ''' <summary>
    ''' Adds up column 9 of the grid, skipping cells that IsNumeric rejects, and shows the total and
    ''' the row count; with no rows it shows 0.00 and 0.
    ''' </summary>
    Private Sub hISTORICO_SUMA()
        Dim cont As Int16
        Dim MyVal As Double
        'sumar montos.....
        For cont = 0 To Dbcompra.Rows.Count - 1
            If IsNumeric(Dbcompra(9, cont).Value) = True Then
                MyVal = MyVal + CDbl(Dbcompra(9, cont).Value)
            End If
        Next
        ' Two decimals with group separators, e.g. 1234.5 shows as 1,234.50 under a culture that
        ' uses comma grouping.
        lbtotalg.Text = Format(MyVal, "#,##0.00")
        lblitemsall.Text = Dbcompra.RowCount
    End Sub

    ''' <summary>
    ''' With chkprovee checked it opens the proveedor dialog with lblaccion set to 4; if ShowDialog
    ''' throws, the form is closed, disposed and opened once more.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles btnprovee.Click
        If chkprovee.CheckState = CheckState.Checked Then
            Try
                txtemite.Focus()
                proveedor.lblaccion.Text = 4
                proveedor.ShowDialog()
            Catch ex As Exception
                proveedor.Close()
                proveedor.Dispose()
                txtemite.Focus()
                proveedor.lblaccion.Text = 4
                proveedor.ShowDialog()
            End Try
        Else
            ' lastprov holds the last supplier as text split on "ƒ": part 0 is the name, part 1
            ' the RIF, part 2 the id.
            If lastprov.ToString <> "" Then
                Try
                    Dim Mybuscar() As String = Split(lastprov.ToString, "ƒ")
                    Dim respuesta As Int16 : respuesta = MsgBox("¿Desea Utilizar el Ultimo Proveedor Utilizado?" + vbCrLf & Mybuscar(0), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ultimo Proveedor Utilizado")
                    If respuesta = MsgBoxResult.Yes Then
                        'busca datos del proveedor....
                        txtidprov.Text = Val(Mybuscar(2))
                        txtprov.Text = Mybuscar(0)
                        txtrifprov.Text = Mybuscar(1)

                    End If
                Catch ex As Exception

                End Try

            End If
        End If

    End Sub

    Private Sub dbcompra_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dbcompra.CellEnter
        ' slrow keeps the grid's current row so laccion1 knows which record to open.
        slrow = Dbcompra.CurrentRow.Index
    End Sub

    Private Sub dbcompra_Click(sender As System.Object, e As System.EventArgs) Handles Dbcompra.Click
        If Dbcompra.Rows.Count = 0 Then Exit Sub
        slrow = Dbcompra.CurrentRow.Index
    End Sub

    Private Sub dbcompra_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Dbcompra.DoubleClick
        If Dbcompra.Rows.Count = 0 Then Exit Sub
        laccion1()
    End Sub

    ''' <summary>
    ''' Opening is refused while tlcancel is enabled; otherwise the reference in column 0 of slrow
    ''' is passed to FindgastoL, and an empty reference is skipped.
    ''' </summary>
    Private Sub laccion1()
        If tlcancel.Enabled = True Then
            MsgBox("¡Se esta ejecutando una compra en este momento!", MsgBoxStyle.Exclamation, "Compras")
        Else
            If Dbcompra.Item(0, slrow).Value <> "" Then FindgastoL(Dbcompra.Item(0, slrow).Value)
        End If
    End Sub

    ''' <summary>
    ''' The caption in lblopcione.Text becomes the export title; any exception raised while saving
    ''' is swallowed with no message.
    ''' </summary>
    Private Sub ExportarListadoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportarListadoToolStripMenuItem.Click
        If Dbcompra.Rows.Count = 0 Then Exit Sub
        Dim sfStock As New SaveFileDialog
        sfStock.Title = "Exportar Todas las compras"
        sfStock.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        Try
            If sfStock.ShowDialog = DialogResult.OK Then
                If ExportarReporteS(Dbcompra, lblopcione.Text, sfStock.FileName, "") = True Then
                    MsgBox("¡Exportado satisfactoriamente!", MsgBoxStyle.Information, "Reporte exportado")
                Else
                    MsgBox("Imposible Exportar archivo", MsgBoxStyle.Exclamation, "Reporte exportado")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkprovee.CheckedChanged
        ' CheckState converts to Boolean, so Checked makes both boxes read-only and Unchecked
        ' makes them editable.
        txtprov.ReadOnly = chkprovee.CheckState
        txtrifprov.ReadOnly = chkprovee.CheckState
        If chkprovee.CheckState = CheckState.Unchecked Then txtrifprov.Focus()
    End Sub

    Private Sub txtprov_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtprov.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            cmbtipodoc.Focus()
        End If
    End Sub

    Private Sub txtrifprov_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtrifprov.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtprov.Focus()
        End If
    End Sub


    Private Sub txttotal1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttotal1.KeyPress
        ' A typed "." or "," is swapped for the character code Cambiadecimales returns; then only
        ' digits, Backspace, Enter, comma and period pass, and any other key becomes Chr(0) and is
        ' dropped.
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case Asc(e.KeyChar)
            Case 48 To 57, Keys.Back, Keys.Enter, 44, 46
            Case Else
                e.KeyChar = Chr(0)
        End Select
        If e.KeyChar = ChrW(Keys.Enter) Then
            ToolStrip1.Focus()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles btnsearch.Click
        ' Listing is refused while tlsave is enabled.
        If tlsave.Enabled = True Then
            MsgBox("¡Se esta procesando un gasto en este momento!", MsgBoxStyle.Exclamation, "Gastos / Servicios")
        Else
            ListarGastos(date1.Text, date2.Text, cmbmoving.Text)

        End If
    End Sub

    Private Sub ImprimirLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirLToolStripMenuItem.Click
        If Dbcompra.Rows.Count = 0 Then Exit Sub
        Imprimirtodos(0, True)

    End Sub

    ''' <summary>
    ''' Only i = 0 produces output: it prints the first 13 grid columns (indices 0–12) with the
    ''' given widths, c3 being the same widths shifted one place, and cs4 flags only column 9, the
    ''' total; RowCount - 1 is passed as the last row index.
    ''' </summary>
    Public Sub Imprimirtodos(ByVal i As Int16, ByVal iNorma As Boolean)
        Dim Xguard As Boolean = False
        Dim c1(), c2(), c3(), cs4() As Integer
        Dim ArrayNetarch As String()
        Dim ArrayNetarchNum As Integer()
        Dim lee2 As OpcionPrint = New OpcionPrint
        If (i = 0) Then
            c1 = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
            c2 = {100, 70, 100, 100, 50, 100, 70, 70, 150, 100, 50, 100, 100}
            c3 = {0, 100, 70, 100, 100, 50, 100, 70, 70, 150, 100, 50, 100}
            cs4 = {0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0}

            ArrayNetarch = {"", "", "", "", "", "", "", "", "", "", "", "", ""}
            ArrayNetarchNum = {100, 100, 70, 100, 100, 50, 100, 70, 70, 150, 100, 50, 100}

            ' lblopcione.Text is used as the printed title and NombreCjto as a second heading.
            lee2.MadeReportPrinted(iNorma, Dbcompra, Dbcompra.RowCount - 1, lblopcione.Text, NombreCjto.ToString, 7, 8, False, c1, c2, c3, cs4, ArrayNetarch, ArrayNetarchNum, 0, True)
        End If
    End Sub

    ''' <summary>
    ''' Maps the document type to the code in lblestipodoc: Factura 0, Nota de Crédito 1, Recibo 2,
    ''' Otros 3, Nota de Débito 4.
    ''' </summary>
    Public Sub ajustartipo()
        ' txtcontrol is re-enabled first, then disabled and cleared again only for Recibo and
        ' Otros; txtna is enabled only for the two note types.
        txtcontrol.Enabled = True
        If (cmbtipodoc.Text = "Factura") Then
            lbldoc1.Text = "Factura Fiscal"
            txtna.Text = ""
            lblestipodoc.Text = 0
            Label23.Text = "Factura #"
            txtna.Enabled = False
        ElseIf (cmbtipodoc.Text = "Nota de Crédito") Then
            lbldoc1.Text = "Nota de Credito fiscal"
            lblestipodoc.Text = 1
            Label23.Text = "N. Credito #"
            txtna.Enabled = True
        ElseIf (cmbtipodoc.Text = "Nota de Débito") Then
            lbldoc1.Text = "Nota de Débito fiscal"
            lblestipodoc.Text = 4
            Label23.Text = "N. Débito #"
            txtna.Enabled = True
        ElseIf (cmbtipodoc.Text = "Recibo") Then
            lbldoc1.Text = "Recibo No fiscal"
            txtna.Text = ""
            txtcontrol.Text = Nothing
            Label23.Text = "Recibo #"
            txtna.Enabled = False
            txtcontrol.Enabled = False
            lblestipodoc.Text = 2
        ElseIf (cmbtipodoc.Text = "Otros") Then
            lbldoc1.Text = "Otro Documento No fiscal"
            txtna.Text = ""
            txtcontrol.Text = Nothing
            Label23.Text = "Documento #"
            txtna.Enabled = False
            txtcontrol.Enabled = False
            lblestipodoc.Text = 3
        End If

    End Sub

    ''' <summary>
    ''' These texts must match exactly, including the Ñ, the strings compared in ListarGastos,
    ''' cmbmoving_SelectedIndexChanged and seleccionar.
    ''' </summary>
    Friend Sub InicioInforme()

        cmbmoving.Items.Clear()
        cmbmoving.Items.Add("HOY")
        cmbmoving.Items.Add("AYER")
        cmbmoving.Items.Add("EL DIA")
        cmbmoving.Items.Add("MES ACTUAL")
        cmbmoving.Items.Add("MES ANTERIOR")
        cmbmoving.Items.Add("MES")
        cmbmoving.Items.Add("AÑO ACTUAL")
        cmbmoving.Items.Add("AÑO ANTERIOR")
        cmbmoving.Items.Add("POR RANGO")
        seleccionar()
    End Sub

    Private Sub cmbmoving_GotFocus(sender As System.Object, e As System.EventArgs) Handles cmbmoving.GotFocus
        ' Empties the system clipboard every time the combo gets focus, discarding whatever the
        ' user had copied.
        My.Computer.Clipboard.Clear()
    End Sub

    Private Sub cmbmoving_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmoving.KeyPress
        ' Every typed key except Enter is turned into Chr(0), so the option can only be changed by
        ' picking from the list.
        Select Case Asc(e.KeyChar)
            Case Keys.Enter

            Case Else
                e.KeyChar = Chr(0)
        End Select
        If e.KeyChar = ChrW(Keys.Enter) Then
            If date1.Enabled = True Then
                date1.Focus()
            Else
                btnsearch.Focus()
            End If
        End If
    End Sub

    Private Sub cmbmoving_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbmoving.SelectedIndexChanged

        ' Both pickers are disabled first; only EL DIA and MES re-enable date1, and only POR RANGO
        ' re-enables both.
        date1.Enabled = False
        date2.Enabled = False
        If cmbmoving.Text = "" Or cmbmoving.Text = "HOY" Then
            cmbmoving.Text = "HOY"
            date1.Text = Main.lblfecaja.Text
            date2.Text = date1.Text

        ElseIf cmbmoving.Text = "AYER" Then
            ' Relative options are worked out from the date text in Main.lblfecaja, parsed by
            ' CDate under the current culture: one day back for AYER, one month for MES ANTERIOR,
            ' one year for AÑO ANTERIOR.
            date1.Text = DateAdd(DateInterval.Day, -1, CDate(Main.lblfecaja.Text)).ToString
            date2.Text = date1.Text

        ElseIf cmbmoving.Text = "EL DIA" Then
            ' EL DIA keeps whatever date1 already holds, copies it to date2 and hands focus to
            ' date1 for the user to change.
            date2.Text = date1.Text
            date1.Enabled = True
            date1.Focus()

        ElseIf cmbmoving.Text = "MES ACTUAL" Then
            date1.Text = Main.lblfecaja.Text
            date2.Text = date1.Text

        ElseIf cmbmoving.Text = "MES ANTERIOR" Then
            date1.Text = DateAdd(DateInterval.Month, -1, CDate(Main.lblfecaja.Text)).ToString
            date2.Text = date1.Text

        ElseIf cmbmoving.Text = "MES" Then
            date2.Text = date1.Text
            date1.Enabled = True
            date1.Focus()
        ElseIf cmbmoving.Text = "AÑO ACTUAL" Then
            date1.Text = Main.lblfecaja.Text
            date2.Text = date1.Text

        ElseIf cmbmoving.Text = "AÑO ANTERIOR" Then
            date1.Text = DateAdd(DateInterval.Year, -1, CDate(Main.lblfecaja.Text)).ToString
            date2.Text = date1.Text

        ElseIf cmbmoving.Text = "POR RANGO" Then
            date1.Enabled = True
            date2.Enabled = True
            date1.Focus()
        End If
        ' The caption is refreshed after every option change, before any search runs.
        seleccionar()
    End Sub
    ''' <summary>
    ''' Builds the caption in lblopcione from cmbmoving and date1/date2; with chispa False it starts
    ''' with "Lista de Gastos", with True the prefix is empty.
    ''' </summary>
    Private Sub seleccionar(Optional ByVal chispa As Boolean = False)
        Dim filtro As Date = date1.Value
        If chispa = False Then
            lblopcione.Tag = "Lista de Gastos"
        Else
            lblopcione.Tag = ""
        End If
        If cmbmoving.Text = "HOY" Then
            lblopcione.Text = lblopcione.Tag & " " & "De " & cmbmoving.Text & " (" & date1.Value & ")"

        ElseIf cmbmoving.Text = "AYER" Then
            lblopcione.Text = lblopcione.Tag & " " & "De " & cmbmoving.Text & " (" & date1.Value & ")"

        ElseIf cmbmoving.Text = "EL DIA" Then
            ' "D" & "EL DIA" gives "DEL DIA", so the caption reads "... DEL DIA (date)".
            lblopcione.Text = lblopcione.Tag & " " & "D" & cmbmoving.Text & " (" & date1.Value & ")"
            ' For EL DIA and MES, date2 is forced to date1 so a single date drives the query.
            date2.Value = date1.Value

        ElseIf cmbmoving.Text = "MES ACTUAL" Then
            'obtenemos el mes
            lblopcione.Text = lblopcione.Tag & " " & "Del Mes " & Dev_Mes(CInt(Val(filtro.Month))) & " - " & filtro.Year

        ElseIf cmbmoving.Text = "MES ANTERIOR" Then
            lblopcione.Text = lblopcione.Tag & " " & "Del Mes " & Dev_Mes(CInt(Val(filtro.Month))) & " - " & filtro.Year

        ElseIf cmbmoving.Text = "MES" Then
            lblopcione.Text = lblopcione.Tag & " " & "Del Mes " & Dev_Mes(CInt(Val(filtro.Month))) & " - " & filtro.Year
            date2.Value = date1.Value

        ElseIf cmbmoving.Text = "AÑO ACTUAL" Then
            lblopcione.Text = lblopcione.Tag & " " & "Del Año " & filtro.Year

        ElseIf cmbmoving.Text = "AÑO ANTERIOR" Then
            lblopcione.Text = lblopcione.Tag & " " & "Del Año " & filtro.Year

        ElseIf cmbmoving.Text = "POR RANGO" Then
            ' Only the range caption shows both dates.
            lblopcione.Text = lblopcione.Tag & " Por Rango Desde (" & date1.Value & ") Hasta (" & date2.Value & ")"
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to date2 when it is enabled (POR RANGO); otherwise it goes straight to the
    ''' search button.
    ''' </summary>
    Private Sub date1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles date1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If date2.Enabled = True Then
                date2.Focus()
            Else
                btnsearch.Focus()
            End If
        End If
    End Sub

    Private Sub date2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles date2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            btnsearch.Focus()
        End If
    End Sub

End Class
