' Shows a report grid (dbh) with two rows of total labels beneath it, lbl1–lbl18 and lblp1–lblp18,
' and lets the user export, email, print or preview the report and open help. Export and email
' both pass the grid, the title in lbltitulor and a tab-separated block built from the two label
' rows to modmain.ExportarReporteS. The email path then opens enviarcorreo on the saved file.
' Printing and help pick their layout or help anchor from Label1.Text being "1" or "2".
' AMadeMarcasReport separately refills the HolePlay grid from matching rows of dbhResult and
' leaves a pipe-joined summary of sums in echifla.
Imports System.Text
Public Class mreports
    ''' <summary>
    ''' Index of dbh's current row, recorded by dbh_Click only when the grid has at least one row.
    ''' </summary>
    Dim slrow1 As Integer
    ''' <summary>
    ''' Reusable buffer for the summary written by AMadeMarcasReport: NDEPAA, then three sums and a
    ''' trailing empty field, joined by "|". For example, NDEPAA "X" with sums 3, 10.5 and 7 gives
    ''' "X|3|10.5|7|", with numbers formatted by CStr in the current culture.
    ''' </summary>
    Dim echifla As New StringBuilder

    ''' <summary>
    ''' Closes the form and then disposes it; ToolStripButton2 reaches this handler through
    ''' PerformClick.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' An empty grid leaves nothing to export, so no save dialog is shown.
        If dbh.Rows.Count = 0 Then Exit Sub
        Dim dialogo1 As New SaveFileDialog()
        dialogo1.Title = "Exportar Informe "
        dialogo1.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        Try
            If (dialogo1.ShowDialog = Windows.Forms.DialogResult.OK) Then
                ' The totals block starts with a blank line and then "TOTALES " plus the currency,
                ' followed by the 18 lbl values. After a line break, the second row begins with a
                ' tab and then the 18 lblp values. That leading tab leaves the first cell empty,
                ' so each lblpN lands in the same column as lblN. The Boolean result of the export
                ' chooses the success or failure message.
                If modmain.ExportarReporteS(dbh, lbltitulor.Text, dialogo1.FileName, _
                                      vbCrLf + "TOTALES " + modmain.Mone.ToString + vbTab + lbl1.Text + vbTab + lbl2.Text + vbTab + lbl3.Text + vbTab + lbl4.Text + vbTab + lbl5.Text + vbTab + lbl6.Text + vbTab + lbl7.Text + vbTab + lbl8.Text _
                                      + vbTab + lbl9.Text + vbTab + lbl10.Text + vbTab + lbl11.Text + vbTab + lbl12.Text + vbTab + lbl13.Text + vbTab + lbl14.Text + vbTab + lbl15.Text + vbTab + lbl16.Text + vbTab + lbl17.Text + vbTab + lbl18.Text + vbCrLf _
                                      + vbTab + lblp1.Text + vbTab + lblp2.Text + vbTab + lblp3.Text + vbTab + lblp4.Text + vbTab + lblp5.Text + vbTab + lblp6.Text + vbTab + lblp7.Text + vbTab + lblp8.Text _
                                      + vbTab + lblp9.Text + vbTab + lblp10.Text + vbTab + lblp11.Text + vbTab + lblp12.Text + vbTab + lblp13.Text + vbTab + lblp14.Text + vbTab + lblp15.Text + vbTab + lblp16.Text + vbTab + lblp17.Text + vbTab + lblp18.Text) Then
                    MsgBox("¡Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
                Else
                    MsgBox("Imposible Exportar archivo", MsgBoxStyle.Exclamation, "No Encontrado")
                End If
            End If
        Catch ex As Exception
            ' Any exception from the dialog or the export is shown as a message and does not
            ' propagate.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Exportar")
        End Try
    End Sub

    ''' <summary>
    ''' Npreview is passed through unchanged as iNorma to MadeReportPrinted; ToolStripButton6 passes
    ''' True and ToolStripButton1 passes False. Nothing prints when the grid is empty or when
    ''' Label1.Text is neither "1" nor "2".
    ''' </summary>
    Public Sub loimprimoAqui(ByVal Npreview As Boolean)
        If dbh.Rows.Count = 0 Then Exit Sub
        If Label1.Text = "1" Then : imprimirtodos(1, Npreview) : ElseIf Label1.Text = "2" Then : imprimirtodos(2, Npreview)
        End If
    End Sub

    ''' <summary>
    ''' i selects one of two fixed six-column layouts. idCols, AncCols, AliCols, WrapList, StrFor
    ''' and AncColsc are parallel arrays with one entry per printed column, so adding or removing a
    ''' column means changing all six together. Any value of i other than 1 or 2 prints nothing.
    ''' </summary>
    Sub imprimirtodos(ByVal i As Int16, ByVal iNorma As Boolean)
        Dim Met1 As Boolean = False
        Dim idCols() As Integer, AncCols() As Integer, AliCols() As Integer
        Dim WrapList() As Integer, StrFor() As String, AncColsc() As Integer
        Dim instanciaprint As New OpcionPrint
        If i = 1 Then
            idCols = {0, 1, 2, 3, 4, 5}
            AncCols = {50, 100, 100, 100, 100, 300}
            AliCols = {20, 80, 100, 100, 100, 100}
            WrapList = {0, 0, 0, 0, 0, 0}
            StrFor = {"", "", "", "", "", ""}
            AncColsc = {20, 80, 10, 100, 100, 100}
            ' Layout 1 passes 8, 9 and True, and no column has a WrapList flag set.
            instanciaprint.MadeReportPrinted(iNorma, dbh, dbh.RowCount - 1, lbltitulor.Text, "", 8, 9, True, idCols, AncCols, AliCols, WrapList, StrFor, AncColsc, 0, Met1)
        ElseIf i = 2 Then
            idCols = {0, 1, 2, 3, 4, 5}
            AncCols = {80, 100, 120, 100, 100, 200}
            AliCols = {0, 80, 100, 100, 120, 120}
            WrapList = {0, 0, 0, 1, 0, 0}
            StrFor = {"", "", "", "", "", ""}
            AncColsc = {0, 80, 100, 150, 100, 100}
            ' Layout 2 passes 7, 8 and False. Its WrapList marks only the fourth column (index 3)
            ' with 1.
            instanciaprint.MadeReportPrinted(iNorma, dbh, dbh.RowCount - 1, lbltitulor.Text, "", 7, 8, False, idCols, AncCols, AliCols, WrapList, StrFor, AncColsc, 0, Met1)
        End If
    End Sub

    ''' <summary>
    ''' HP1 picks the dbhResult column compared against localizar: 16 maps to column 2, 24 to 24, 25
    ''' to 5 and 26 to 22. Any other HP1 leaves iValorBus at 0, so column 0 is searched. For
    ''' example, HP1 = 25 with localizar "7" keeps the rows whose column 5 equals "7". The function
    ''' returns True only when at least one row was copied into HolePlay.
    ''' </summary>
    Friend Function AMadeMarcasReport(ByVal localizar As String, ByVal HP1 As Int16, ByVal NDEPAA As String) As Boolean
        'creando las columnas del nuevo DGridView
        Dim iValorBus As Int16
        If HP1 = 16 Then
            iValorBus = 2
        ElseIf HP1 = 24 Then
            iValorBus = 24
        ElseIf HP1 = 25 Then
            iValorBus = 5
        ElseIf HP1 = 26 Then
            iValorBus = 22
        End If
        Try
            ' The 27 columns are rebuilt on every call. They are named "0" through "26" so that
            ' each matches the dbhResult column of the same index copied in Rows.Add.
            HolePlay.Columns.Clear()
            HolePlay.Columns.Add(CStr(0), "Codigo")
            HolePlay.Columns.Add(CStr(1), "Producto")
            HolePlay.Columns.Add(CStr(2), "ID Depart")
            HolePlay.Columns.Add(CStr(3), "Departamento")
            HolePlay.Columns.Add(CStr(4), "ID Provee")
            HolePlay.Columns.Add(CStr(5), "Proveedor")
            HolePlay.Columns.Add(CStr(6), "IVA")
            HolePlay.Columns.Add(CStr(7), "Inventario Inicial")
            HolePlay.Columns.Add(CStr(8), "Costo Inicial " + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(9), "Costo Promedio " + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(10), "Entradas")
            HolePlay.Columns.Add(CStr(11), "Salidas")
            HolePlay.Columns.Add(CStr(12), "Ajustado")
            HolePlay.Columns.Add(CStr(13), "Existencia actual")
            HolePlay.Columns.Add(CStr(14), "Costo Entradas " + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(15), "Total Salidas" + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(16), "Costo Salidas" + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(17), "Costo Autoconsumo" + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(18), "Costo Actual " + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(19), "Enviado a Sucursal")
            HolePlay.Columns.Add(CStr(20), "Total Enviado " + modmain.Mone.ToString)
            HolePlay.Columns.Add(CStr(21), "Tipo")
            'a partir de aquí se llenan los otros datos (Modelo y Marca)
            HolePlay.Columns.Add(CStr(22), "Id Line")
            HolePlay.Columns.Add(CStr(23), "Linea")
            HolePlay.Columns.Add(CStr(24), "Id Marca")
            HolePlay.Columns.Add(CStr(25), "Marca")
            HolePlay.Columns.Add(CStr(26), "Referencia")
            'limpiando y dimensionando
            HolePlay.Rows.Clear()
            ' Running sums for the rows that pass the filters. Slot 0 adds column 11, slot 1 adds
            ' column 15 and slot 2 adds column 16; only these three slots are written.
            Dim App1(4) As Double
            'llenando
            For app As Integer = 0 To dbhResult.Rows.Count - 1
                If localizar = dbhResult(iValorBus, app).Value Then
                    ' A row needs a numeric column 11 and a non-empty column 0. Because And does
                    ' not short-circuit, both operands are evaluated for every row that matched
                    ' localizar.
                    If IsNumeric(dbhResult(11, app).Value) And dbhResult(0, app).Value <> "" Then
                        ' Rows whose column-11 quantity is zero or negative are skipped, so they
                        ' add nothing to the sums.
                        If CDbl(dbhResult(11, app).Value) > 0 Then
                            'que si tenga cantidad
                            HolePlay.Rows.Add(dbhResult(0, app).Value, dbhResult(1, app).Value, dbhResult(2, app).Value, dbhResult(3, app).Value, dbhResult(4, app).Value,
                                              dbhResult(5, app).Value, dbhResult(6, app).Value, dbhResult(7, app).Value, dbhResult(8, app).Value, dbhResult(9, app).Value,
                                              dbhResult(10, app).Value, dbhResult(11, app).Value, dbhResult(12, app).Value, dbhResult(13, app).Value, dbhResult(14, app).Value,
                                              Format(CDbl(dbhResult(15, app).Value), "#,##0.00"), Format(CDbl(dbhResult(16, app).Value), "#,##0.00"), dbhResult(17, app).Value,
                                              dbhResult(18, app).Value, dbhResult(19, app).Value, dbhResult(20, app).Value, dbhResult(21, app).Value,
                                              dbhResult(22, app).Value, dbhResult(23, app).Value, dbhResult(24, app).Value, dbhResult(25, app).Value, dbhResult(26, app).Value)
                            'sumando los Datos
                            App1(0) += dbhResult(11, app).Value
                            ' The sums use the raw cell values, not the "#,##0.00" strings shown
                            ' in columns 15 and 16. For example, 1234.5 is displayed as "1,234.50"
                            ' in a culture that uses those separators but is summed as 1234.5.
                            App1(1) += dbhResult(15, app).Value
                            App1(2) += dbhResult(16, app).Value
                        End If
                    End If
                End If
            Next
            ' Setting Length to 0 empties the buffer, so only this call's summary remains.
            echifla.Length = 0
            echifla.Append(NDEPAA + "|" + CStr(App1(0)) + "|" + CStr(App1(1)) + "|" + CStr(App1(2)) + "|" + "")
            ' The summary has already been written at this point, so echifla is updated even when
            ' no rows matched and the function returns False.
            If HolePlay.RowCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' If an exception is thrown, for example by CDbl on a non-numeric column 15, the
            ' function returns False. In that case echifla keeps the previous call's summary, and
            ' HolePlay may hold only the rows added before the failure.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears all 36 total labels. A later export then writes totals rows made only of tabs and the
    ''' "TOTALES" heading. ColoreSub only sets colours and never resets them, so clearing the text
    ''' leaves any earlier background colours in place.
    ''' </summary>
    Friend Sub BorrarAqui()
        'si ya hice la búsqueda y se realizaron cambios en algunos aspectos y quiero regresar a la búsqueda
        lbl1.Text = Nothing : lbl2.Text = Nothing : lbl3.Text = Nothing : lbl4.Text = Nothing : lbl5.Text = Nothing : lbl6.Text = Nothing
        lbl7.Text = Nothing : lbl8.Text = Nothing : lbl9.Text = Nothing : lbl10.Text = Nothing : lbl11.Text = Nothing : lbl12.Text = Nothing
        lbl13.Text = Nothing : lbl14.Text = Nothing : lbl15.Text = Nothing : lbl16.Text = Nothing : lbl17.Text = Nothing : lbl18.Text = Nothing
        lblp1.Text = Nothing : lblp2.Text = Nothing : lblp3.Text = Nothing : lblp4.Text = Nothing : lblp5.Text = Nothing : lblp6.Text = Nothing
        lblp7.Text = Nothing : lblp8.Text = Nothing : lblp9.Text = Nothing : lblp10.Text = Nothing : lblp11.Text = Nothing : lblp12.Text = Nothing
        lblp13.Text = Nothing : lblp14.Text = Nothing : lblp15.Text = Nothing : lblp16.Text = Nothing : lblp17.Text = Nothing : lblp18.Text = Nothing
    End Sub


    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        loimprimoAqui(True)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If dbh.Rows.Count = 0 Then Exit Sub
        ' Exports to a fixed path instead of asking for one: RutaLocal plus the title with "/"
        ' replaced by "-", plus ".xls". For example, a title of "A/B" gives "A-B.xls". The same
        ' expression is built again below, so all three copies must be kept identical.
        If modmain.ExportarReporteS(dbh, lbltitulor.Text, modmain.RutaLocal.ToString + Replace(lbltitulor.Text, "/", "-") + ".xls", _
                              vbCrLf + "TOTALES " + modmain.Mone.ToString + vbTab + lbl1.Text + vbTab + lbl2.Text + vbTab + lbl3.Text + vbTab + lbl4.Text + vbTab + lbl5.Text + vbTab + lbl6.Text + vbTab + lbl7.Text + vbTab + lbl8.Text _
                            + vbTab + lbl9.Text + vbTab + lbl10.Text + vbTab + lbl11.Text + vbTab + lbl12.Text + vbTab + lbl13.Text + vbTab + lbl14.Text + vbTab + lbl15.Text + vbTab + lbl16.Text + vbTab + lbl17.Text + vbTab + lbl18.Text + vbCrLf _
                            + vbTab + lblp1.Text + vbTab + lblp2.Text + vbTab + lblp3.Text + vbTab + lblp4.Text + vbTab + lblp5.Text + vbTab + lblp6.Text + vbTab + lblp7.Text + vbTab + lblp8.Text _
                            + vbTab + lblp9.Text + vbTab + lblp10.Text + vbTab + lblp11.Text + vbTab + lblp12.Text + vbTab + lblp13.Text + vbTab + lblp14.Text + vbTab + lblp15.Text + vbTab + lblp16.Text + vbTab + lblp17.Text + vbTab + lblp18.Text) Then
            ' The file is opened in the mail form only if it exists at the computed path after a
            ' successful export.
            If My.Computer.FileSystem.FileExists(modmain.RutaLocal.ToString + Replace(lbltitulor.Text, "/", "-") + ".xls") Then
                ' The first box gets the title followed directly by the company name. The second
                ' box gets the file path. The third box gets the title, company name, RifEmpresa
                ' and TelEmpresa on separate lines.
                enviarcorreo.TextBox1.Text = lbltitulor.Text + modmain.NombreEmpresa.ToString
                enviarcorreo.TextBox2.Text = modmain.RutaLocal.ToString + Replace(lbltitulor.Text, "/", "-") + ".xls"
                enviarcorreo.TextBox3.Text = lbltitulor.Text + vbCrLf + modmain.NombreEmpresa.ToString + vbCrLf + modmain.RifEmpresa.ToString + vbCrLf + modmain.TelEmpresa.ToString + vbCrLf
                enviarcorreo.txtrecip.Focus()
                ' Shown modally, so this handler waits until the mail form closes.
                enviarcorreo.ShowDialog()
            Else
                MsgBox("Imposible enviar este archivo", MsgBoxStyle.Exclamation, "No Encontrado")
            End If
        Else
            MsgBox("¡Imposible exportar información!", MsgBoxStyle.Exclamation, "Exportar")
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        loimprimoAqui(False)
    End Sub

    Private Sub dbh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbh.Click
        If dbh.Rows.Count < 1 Then Exit Sub
        slrow1 = dbh.CurrentRow.Index
    End Sub

    Private Sub dbh_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbh.DoubleClick
        If dbh.Rows.Count < 1 Then Exit Sub
        proceder()
    End Sub

    Private Sub dbh_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dbh.KeyPress
        If dbh.Rows.Count < 1 Then Exit Sub
        ' Pressing Enter in the grid has the same effect as double-clicking it: both call
        ' proceder.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then proceder()
    End Sub

    Private Sub proceder()
        If dbh.Rows.Count < 1 Then Exit Sub
        If lblmor.Text = "" Then
        End If
    End Sub

    ''' <summary>
    ''' The title colour comes from modmain. Rows are tinted beige only when lblmor has text, and
    ''' the total labels are coloured afterwards.
    ''' </summary>
    Private Sub Lreports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbltitulor.BackColor = modmain.MyColorDordaBex
        If lblmor.Text <> "" Then
            ColorFilas(dbh, Color.Beige)
        End If
        ColoreSub()
    End Sub

    ''' <summary>
    ''' Also runs on Load through its own Handles clause. Setting the same colours a second time
    ''' changes nothing. Only labels with text are painted: the lbl row WhiteSmoke and the lblp row
    ''' White. Empty labels keep their designer colour.
    ''' </summary>
    Private Sub ColoreSub() Handles MyBase.Load
        If lbl1.Text.Length > 0 Then : lbl1.BackColor = Color.WhiteSmoke : End If
        If lblp1.Text.Length > 0 Then : lblp1.BackColor = Color.White : End If
        If lbl2.Text.Length > 0 Then : lbl2.BackColor = Color.WhiteSmoke : End If
        If lblp2.Text.Length > 0 Then : lblp2.BackColor = Color.White : End If
        If lbl3.Text.Length > 0 Then : lbl3.BackColor = Color.WhiteSmoke : End If
        If lblp3.Text.Length > 0 Then : lblp3.BackColor = Color.White : End If
        If lbl4.Text.Length > 0 Then : lbl4.BackColor = Color.WhiteSmoke : End If
        If lblp4.Text.Length > 0 Then : lblp4.BackColor = Color.White : End If
        If lbl5.Text.Length > 0 Then : lbl5.BackColor = Color.WhiteSmoke : End If
        If lblp5.Text.Length > 0 Then : lblp5.BackColor = Color.White : End If
        If lbl6.Text.Length > 0 Then : lbl6.BackColor = Color.WhiteSmoke : End If
        If lblp6.Text.Length > 0 Then : lblp6.BackColor = Color.White : End If
        If lbl7.Text.Length > 0 Then : lbl7.BackColor = Color.WhiteSmoke : End If
        If lblp7.Text.Length > 0 Then : lblp7.BackColor = Color.White : End If
        If lbl8.Text.Length > 0 Then : lbl8.BackColor = Color.WhiteSmoke : End If
        If lblp8.Text.Length > 0 Then : lblp8.BackColor = Color.White : End If
        If lbl9.Text.Length > 0 Then : lbl9.BackColor = Color.WhiteSmoke : End If
        If lblp9.Text.Length > 0 Then : lblp9.BackColor = Color.White : End If
        If lbl10.Text.Length > 0 Then : lbl10.BackColor = Color.WhiteSmoke : End If
        If lblp10.Text.Length > 0 Then : lblp10.BackColor = Color.White : End If
        If lbl11.Text.Length > 0 Then : lbl11.BackColor = Color.WhiteSmoke : End If
        If lblp11.Text.Length > 0 Then : lblp11.BackColor = Color.White : End If
        If lbl12.Text.Length > 0 Then : lbl12.BackColor = Color.WhiteSmoke : End If
        If lblp12.Text.Length > 0 Then : lblp12.BackColor = Color.White : End If
        If lbl13.Text.Length > 0 Then : lbl13.BackColor = Color.WhiteSmoke : End If
        If lblp13.Text.Length > 0 Then : lblp13.BackColor = Color.White : End If
        If lbl14.Text.Length > 0 Then : lbl14.BackColor = Color.WhiteSmoke : End If
        If lblp14.Text.Length > 0 Then : lblp14.BackColor = Color.White : End If
        If lbl15.Text.Length > 0 Then : lbl15.BackColor = Color.WhiteSmoke : End If
        If lblp15.Text.Length > 0 Then : lblp15.BackColor = Color.White : End If
        If lbl16.Text.Length > 0 Then : lbl16.BackColor = Color.WhiteSmoke : End If
        If lblp16.Text.Length > 0 Then : lblp16.BackColor = Color.White : End If
        If lbl17.Text.Length > 0 Then : lbl17.BackColor = Color.WhiteSmoke : End If
        If lblp17.Text.Length > 0 Then : lblp17.BackColor = Color.White : End If
        If lbl18.Text.Length > 0 Then : lbl18.BackColor = Color.WhiteSmoke : End If
        If lblp18.Text.Length > 0 Then : lblp18.BackColor = Color.White : End If
    End Sub

    ''' <summary>
    ''' Closing goes through the Salir menu item, so both exits share the Close-then-Dispose path.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SalirToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        AyudaAqui()
    End Sub

    ''' <summary>
    ''' Label1.Text "1" or "2" opens the matching "#r1" or "#r2" anchor of the "reportes" help; any
    ''' other value opens "#r".
    ''' </summary>
    Public Sub AyudaAqui()
        If Label1.Text = "1" Then
            showhelp1("reportes", "#r1")
        ElseIf Label1.Text = "2" Then
            showhelp1("reportes", "#r2")
        Else
            showhelp1("reportes", "#r")
        End If
    End Sub
End Class
