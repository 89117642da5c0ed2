''' <summary>
''' Lets the user choose a period mode (day, month, year or range) and dates, lists the historical
''' reports available for it, and on double-click or Enter loads the chosen report from a file into
''' the dbh grid of mreports, then shows that form inside Main. Changes to the mode or to either
''' date go through ToAdjusting or SeleccionarFecha, which set the period caption in lblinformate
''' and rebuild the list with aReportes_List. Selecting an item runs PrimeraMuestra, which copies
''' the item's hidden sub-item values into lblprivilegio and lblloubica. Activation then passes
''' those labels to aMake_Process, which uses lblprivilegio as the report key and calls
''' Inf_Seguridad or Inf_ChequesInt. Because a list rebuild resets lblprivilegio to 0, an item must
''' be selected after each rebuild or activation reports "not found".
''' </summary>
Public Class Reportes
    ''' <summary>
    ''' Grid held only in memory; PreparaVirtualGrid resets its columns and rows.
    ''' </summary>
    Dim VirtualGrid As New DataGridView
    Dim slrow As Integer


    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both pickers start at the cash date shown in Main.lblfecaja. Setting cmbmoving.Text to "MES"
    ''' does not build the list, because the combo's handler only acts when the combo has focus.
    ''' </summary>
    Private Sub Reportes1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
        lbltitulo.Text = "Selección de Reportes Historicos"
        LvReportes.Items.Clear()
        date1.Text = Main.lblfecaja.Text
        date2.Text = Main.lblfecaja.Text
        cmbmoving.Items.Clear()
        cmbmoving.Items.Add("DIA")
        cmbmoving.Items.Add("MES")
        cmbmoving.Items.Add("AÑO")
        cmbmoving.Items.Add("RANGO")
        cmbmoving.Text = "MES"
    End Sub
    ''' <summary>
    ''' sel_cmd is the combo index as text: 0 DIA, 1 MES, 2 AÑO, 3 RANGO. VB converts it when
    ''' comparing with the integers below. The title and the hidden labels are reset first, so a
    ''' stale selection cannot be activated: lblprivilegio "0" makes aMake_Process return False.
    ''' </summary>
    Public Sub aReportes_List(ByVal sel_cmd As String)
        lbltitulo.Text = "Ningún Reporte Seleccionado"
        lbldetalla.Text = ""
        lblprivilegio.Text = 0
        lblloubica.Text = 0

        ' Clear also removes the columns, so the single column is re-added at full width. In
        ' Details view only the item text shows, and the sub-items stay hidden as data.
        LvReportes.Clear()
        LvReportes.Items.Clear()
        LvReportes.GridLines = True
        LvReportes.View = View.Details
        LvReportes.Columns.Add("Reportes Disponibles", LvReportes.Width, HorizontalAlignment.Left)

        Dim x As Integer

        If sel_cmd = 0 Then
            lblopciones.Text = "Reportes diarios"
            x = 0
            If cmbmoving.Text = "HOY" Or date1.Text = Main.lblfecaja.Text Then
            Else

            End If
        ElseIf sel_cmd = 1 Then
            lblopciones.Text = "Reportes Mensuales"
            x = 0
            Dim fechaSel As Date = CDate(date1.Text)
            Dim fechaCaja As Date = CDate(Main.lblfecaja.Text)

            ' And binds tighter than Or, so this reads: "MES ACTUAL" is shown, or (same month and
            ' same year as the cash date). Both branches build the same three entries.
            If cmbmoving.Text = "MES ACTUAL" Or fechaSel.Month = fechaCaja.Month And fechaSel.Year = fechaCaja.Year Then
                ' Each entry holds the report name with image index 1, then sub-item 1 (the report
                ' key aMake_Process dispatches on: 1 security log, 2 received cheques, 3 issued
                ' cheques), sub-item 2 (the description) and sub-item 3 (the value copied to
                ' lblloubica).
                LvReportes.Items.Add("Informe de Seguridad", 1)
                LvReportes.Items(x).SubItems.Add(1)
                LvReportes.Items(x).SubItems.Add("Muestra todos los accesos de los usuarios registrados y los parametros que afectaron")
                LvReportes.Items(x).SubItems.Add("1")
                ' x tracks the index of the item just added, so that the SubItems calls target it.
                x = x + 1
                LvReportes.Items.Add("Listado de Cheques Recibidos", 1)
                LvReportes.Items(x).SubItems.Add(2)
                LvReportes.Items(x).SubItems.Add("Listado de cheques recibidos en el periodo seleccionado")
                LvReportes.Items(x).SubItems.Add("1")
                x = x + 1
                LvReportes.Items.Add("Listado de Cheques Emitidos", 1)
                LvReportes.Items(x).SubItems.Add(3)
                LvReportes.Items(x).SubItems.Add("Listado de cheques emitidos en el periodo seleccionado")
                LvReportes.Items(x).SubItems.Add("1")
                x = x + 1
            Else
                LvReportes.Items.Add("Informe de Seguridad", 1)
                LvReportes.Items(x).SubItems.Add(1)
                LvReportes.Items(x).SubItems.Add("Muestra todos los accesos de los usuarios registrados y los parametros que afectaron")
                LvReportes.Items(x).SubItems.Add("1")
                x = x + 1
                LvReportes.Items.Add("Listado de Cheques Recibidos", 1)
                LvReportes.Items(x).SubItems.Add(2)
                LvReportes.Items(x).SubItems.Add("Listado de cheques recibidos en el periodo seleccionado")
                LvReportes.Items(x).SubItems.Add("1")
                x = x + 1
                LvReportes.Items.Add("Listado de Cheques Emitidos", 1)
                LvReportes.Items(x).SubItems.Add(3)
                LvReportes.Items(x).SubItems.Add("Listado de cheques emitidos en el periodo seleccionado")
                LvReportes.Items(x).SubItems.Add("1")
                x = x + 1
            End If
        Else
            lblopciones.Text = "Reportes por Rango"
            x = 0
            Dim fechaDesde As Date = CDate(date1.Text)
            Dim fechaHasta As Date = CDate(date2.Text)
            Dim fechaHoy As Date = CDate(Main.lblfecaja.Text)

            ' AÑO (2) is not validated. For RANGO, equal dates or a start on the cash date only
            ' raise a warning. No entries are added in this branch.
            If sel_cmd = 2 Then
            ElseIf fechaDesde = fechaHasta Then
                MsgBox("¡No puede Preparar un Rango con fechas Iguales!", MsgBoxStyle.Exclamation, "Parametros Incorrectos")
            ElseIf fechaDesde = fechaHoy Then
                MsgBox("¡No puede Preparar un Rango Iniciando Hoy!", MsgBoxStyle.Exclamation, "Parametros Incorrectos")
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' The return type is undeclared, so it returns Object, and callers compare it with False. Only
    ''' fecha1 is used; its month, padded to two digits, plus its four-digit year name the data
    ''' file. March, for example, gives "03" plus the year for the log and "03-" plus the year for
    ''' cheques. On success mreports is shown as an MDI child of Main.
    ''' </summary>
    Private Function aMake_Process(ByVal key1 As Integer, ByVal priv As Short, ByVal fecha1 As Date, ByVal fecha2 As Date)
        mreports.lblmor.Text = ""
        If key1 = 1 Then
            Dim slchk As String
            slchk = Format(fecha1.Month, "00") & fecha1.Year
            If Inf_Seguridad(slchk) Then
                mreports.lbltitulor.Text = lbltitulo.Text
                mreports.MdiParent = Main
                ' Label1 tells mreports which kind of report it holds: "1" for security, "2" for
                ' either cheque list.
                mreports.Label1.Text = "1"
                mreports.Show()
                Return True
            Else
                Return False
            End If

        ElseIf key1 = 2 Then
            If Inf_ChequesInt(Format(fecha1.Month, "00") & "-" & fecha1.Year, 0) Then
                mreports.lbltitulor.Text = lbltitulo.Text
                mreports.MdiParent = Main
                mreports.Label1.Text = "2"
                mreports.Show()
                Return True
            Else
                Return False
            End If

        ElseIf key1 = 3 Then
            If Inf_ChequesInt(Format(fecha1.Month, "00") & "-" & fecha1.Year, 1) Then
                mreports.lbltitulor.Text = lbltitulo.Text
                mreports.MdiParent = Main
                mreports.Label1.Text = "2"
                mreports.Show()
                Return True
            Else
                Return False
            End If

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The focus check keeps programmatic selection changes, such as the one in Load, from
    ''' rebuilding the list.
    ''' </summary>
    Private Sub cmbmoving_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoving.SelectedIndexChanged
        If cmbmoving.Focused Then
            ToAdjusting()
        End If
    End Sub

    ''' <summary>
    ''' Builds the period caption that PrimeraMuestra appends to the title and the not-found message
    ''' uses as its caption. DIA and MES also copy date1 into date2.
    ''' </summary>
    Private Sub SeleccionarFecha()
        Dim midate As Date
        midate = date1.Value
        If cmbmoving.Text = "DIA" Then
            lblinformate.Text = "Del " & cmbmoving.Text & " (" & date1.Text & ")"
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "MES" Then
            lblinformate.Text = "Del Mes " & Dev_Mes(Val(midate.Month)) & " - " & midate.Year
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "AÑO" Then
            lblinformate.Text = "Del Año " & midate.Year
        ElseIf cmbmoving.Text = "RANGO" Then
            lblinformate.Text = "Por Rango (" & date1.Text & " - " & date2.Text & ")"
        End If
    End Sub

    ''' <summary>
    ''' Both pickers are disabled first and re-enabled per mode. In AÑO, date1 is pinned to the cash
    ''' date and neither picker stays editable.
    ''' </summary>
    Private Sub ToAdjusting()
        date1.Enabled = False
        date2.Enabled = False
        If cmbmoving.Text = "DIA" Then
            date2.Text = date1.Text
            date1.Enabled = True
            date1.Focus()
        ElseIf cmbmoving.Text = "MES" Then
            date2.Text = date1.Text
            date1.Enabled = True
            date1.Focus()
        ElseIf cmbmoving.Text = "AÑO" Then
            date1.Text = Main.lblfecaja.Text
            date2.Text = date1.Text
        ElseIf cmbmoving.Text = "RANGO" Then
            date1.Enabled = True
            date2.Enabled = True
            ' Gets the first day of the cash-date month by subtracting (day − 1) days. For
            ' example, day 17 minus 16 days gives day 1. The end of the range is the cash date
            ' itself.
            date1.Text = DateAdd(DateInterval.Day, -(Val(CDate(Main.lblfecaja.Text).Day) - 1), CDate(Main.lblfecaja.Text)).ToString
            date2.Text = Main.lblfecaja.Text
            date1.Focus()
        End If
        SeleccionarFecha()
        aReportes_List(CStr(cmbmoving.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Click and SelectedIndexChanged both refresh the title, detail and hidden labels from the
    ''' focused item.
    ''' </summary>
    Private Sub LvReportes_Click(sender As Object, e As EventArgs) Handles LvReportes.Click
        PrimeraMuestra()
    End Sub

    Private Sub LvReportes_DoubleClick(sender As Object, e As EventArgs) Handles LvReportes.DoubleClick
        If LvReportes.Items.Count > 0 Then
            ' lblprivilegio carries the report key set by PrimeraMuestra. If it is still "0" after
            ' a rebuild, aMake_Process falls through to False and the message is shown.
            If aMake_Process(Val(lblprivilegio.Text), Val(lblloubica.Text), CDate(date1.Text), CDate(date2.Text)) = False Then
                MsgBox("¡No se encuentra el Reporte Solicitado!", MsgBoxStyle.Exclamation, "Consulta en (" & lblinformate.Text & ")")
            End If
        End If
    End Sub

    Private Sub LVreportes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LvReportes.KeyPress
        ' Chr(Keys.Enter) is carriage return (13), so pressing Enter behaves like a double-click.
        If e.KeyChar = Chr(Keys.Enter) Then
            If aMake_Process(Val(lblprivilegio.Text), Val(lblloubica.Text), CDate(date1.Text), CDate(date2.Text)) = False Then
                MsgBox("¡No se encuentra el Reporte Solicitado!", MsgBoxStyle.Exclamation, "Consulta en (" & lblinformate.Text & ")")
            End If
        End If
    End Sub

    Private Sub LVreportes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvReportes.SelectedIndexChanged
        PrimeraMuestra()
    End Sub

    ''' <summary>
    ''' Reads FocusedItem, not the selected item. Sub-item 1 becomes the report key and sub-item 3
    ''' the value for lblloubica.
    ''' </summary>
    Public Sub PrimeraMuestra()
        If LvReportes.Items.Count > 0 Then
            lbltitulo.Text = LvReportes.FocusedItem.Text.ToUpper & " " & lblinformate.Text
            lbldetalla.Text = LvReportes.FocusedItem.SubItems(2).Text
            lblprivilegio.Text = LvReportes.FocusedItem.SubItems(1).Text
            lblloubica.Text = LvReportes.FocusedItem.SubItems(3).Text
        End If
    End Sub

    Private Sub date1_ValueChanged(sender As Object, e As EventArgs) Handles date1.ValueChanged
        ' Same focus guard as the combo, so only user edits rebuild the list.
        If date1.Focused Then
            SeleccionarFecha()
            aReportes_List(CStr(cmbmoving.SelectedIndex))
        End If
    End Sub

    Private Sub date2_ValueChanged(sender As Object, e As EventArgs) Handles date2.ValueChanged
        If date2.Focused Then
            SeleccionarFecha()
            aReportes_List(CStr(cmbmoving.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' Reads file number 1, which is the same number Inf_ChequesInt uses, so only one report file
    ''' can be open at a time. Each line is split on tabs into six columns. A missing file or a line
    ''' with fewer than six fields throws, and the catch returns False. An empty file still returns
    ''' True with no rows, and BorrarAqui runs after the fill.
    ''' </summary>
    Friend Function Inf_Seguridad(ByVal nfile As String) As Boolean
        Dim di As String = RutaMain.ToString & EmpFolder & "Servicios\" & "log" & nfile & ".log"
        Dim sText As New System.Text.StringBuilder
        Try
            mreports.dbh.Columns.Clear()
            mreports.dbh.Rows.Clear()
            mreports.dbh.Columns.Add(CStr(0), "Fecha")
            mreports.dbh.Columns.Add(CStr(1), "Hora")
            mreports.dbh.Columns.Add(CStr(2), "Usuario")
            mreports.dbh.Columns.Add(CStr(3), "Usuario Diario")
            mreports.dbh.Columns.Add(CStr(4), "Equipo")
            mreports.dbh.Columns.Add(CStr(5), "Descripción")

            FileSystem.FileOpen(1, di, OpenMode.Input)
            While Not EOF(1)
                Dim readL(6) As String
                sText.Length = 0
                sText.Append(LineInput(1))
                readL = Split(sText.ToString, vbTab)
                mreports.dbh.Rows.Add(readL(0), readL(1), readL(2), readL(3), readL(4), readL(5))
            End While
            mreports.BorrarAqui()
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    Friend Function Inf_ChequesInt(ByVal nfile As String, ByVal intlo As Short) As Boolean
        ' The period is passed as MM-yyyy, so the name is "CHK" plus that text with the .cqs
        ' extension. Here BorrarAqui runs before the grid is rebuilt.
        Dim di As String = RutaMain.ToString & EmpFolder & "Servicios\" & "CHK" & nfile & ".cqs"
        Dim sText As New System.Text.StringBuilder
        Try
            mreports.BorrarAqui()
            mreports.dbh.Columns.Clear()
            mreports.dbh.Rows.Clear()
            mreports.dbh.Columns.Add(CStr(0), "Fecha")
            mreports.dbh.Columns.Add(CStr(1), "Referencia")
            mreports.dbh.Columns.Add(CStr(2), "Banco")
            mreports.dbh.Columns.Add(CStr(3), "Monto " & Mone.ToString)
            mreports.dbh.Columns.Add(CStr(4), "Pedido")
            mreports.dbh.Columns.Add(CStr(5), "Concepto")
            mreports.dbh.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            FileSystem.FileOpen(1, di, OpenMode.Input)
            While Not EOF(1)
                Dim readL(8) As String
                sText.Length = 0
                sText.Append(LineInput(1))
                readL = Split(sText.ToString, vbTab)
                ' Field 1 is compared numerically with 2: "2" lines are issued cheques (intlo 1),
                ' and every other value counts as received (intlo 0). Field 4 is formatted with
                ' thousands separators and two decimals, so "1234.5" becomes "1,234.50" under a
                ' culture using those separators. A non-numeric amount throws and discards the
                ' whole load.
                If intlo = 1 And readL(1) = 2 Then
                    mreports.dbh.Rows.Add(readL(0), readL(2), readL(3), Format(CDbl(readL(4)), "#,##0.00"), readL(5), readL(6))
                ElseIf intlo = 0 And readL(1) <> 2 Then
                    mreports.dbh.Rows.Add(readL(0), readL(2), readL(3), Format(CDbl(readL(4)), "#,##0.00"), readL(5), readL(6))
                End If

            End While
            ' A file with no matching lines returns False, which the caller reports as "not
            ' found".
            If mreports.dbh.RowCount > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    ''' <summary>
    ''' The upper bound ilo is inclusive, so ilo 3 creates four columns, list0 to list3.
    ''' AllowUserToAddRows is turned off so the grid holds no blank new-row entry.
    ''' </summary>
    Public Sub PreparaVirtualGrid(ByVal ilo As Integer)
        VirtualGrid.Columns.Clear()
        For x = 0 To ilo
            VirtualGrid.Columns.Add(CStr(x), "list" & CStr(x))
        Next
        VirtualGrid.Rows.Clear()
        VirtualGrid.AllowUserToAddRows = False
    End Sub

End Class
