' Loads, edits and totals the line items and final receipts of one period for one grouping id
' (`lcjto` / `IdCjtoActual`), all on a Windows form. `GetCondelPeriod` and `GetRecibosByAll`
' rebuild their grid columns, then fill rows through the shared `MyCommand`, `MyAdapter`, `MyData`
' and connection `CoN`. Each of them ends by recomputing totals, through `SumarRecibos` or
' `SumarRecibosListos`. The edit and remove handlers act on the grid row at `SLROW`, and they
' refuse to act while `lblstatus` reads "Bloqueado" or "Cerrado". The keyboard handlers move focus
' from concept to details, then to amount and the add button. `BloqRecibos` writes a new status
' for the period and reloads it with `GetReciboMain`.
Partial Public Class Recibos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when `recibos` has at least one row for the given period and `lcjto`. It
    ''' returns False for an empty period or any exception, and an `Exit Function` returns the
    ''' default False when `ConectaLe` fails. The nine `db1` columns are rebuilt on every call, so
    ''' the row layout below must match them index for index.
    ''' </summary>
    Friend Function GetCondelPeriod(ByVal idatel As String, ByVal lcjto As Integer) As Boolean
        db1.Columns.Clear()
        db1.Columns.Add(0, "Específicos")
        db1.Columns.Add(1, "Monto " & Mone.ToString)
        db1.Columns.Add(2, "Tipo")
        db1.Columns.Add(3, "Concepto")
        db1.Columns.Add(4, "Referencia")
        db1.Columns.Add(5, "ID Ref")
        db1.Columns.Add(6, "ID Main")
        db1.Columns.Add(7, "Moneda")
        db1.Columns.Add(8, "T. Cambio")

        db1.Columns(0).Width = 200
        db1.Columns(1).Width = 120
        db1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' The hidden column 6 holds `rsid`. `cmdremove1` uses it to build its delete, and
        ' `cmdedit` copies it into `lblidreg`.
        db1.Columns(6).Visible = False

        ' Runs before the early returns, so the totals are refreshed for the reset grid even when
        ' no period is given or the connection fails.
        SumarRecibos()
        If idatel = "" Then Return False
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        Try
            Dim vcde As Integer
            Dim xme As Boolean
            MyData = New DataTable
            MyCommand.Connection = CoN
            Dim ordD As String = " order by rdesc asc"
            ' The period is bound as `@rperi`, while `lcjto` is concatenated after `Val`, so only
            ' its numeric value reaches the SQL text.
            MyCommand.CommandText = "select * from recibos where rperi=@rperi and rcjto=" & Val(lcjto) & ordD & ";"
            ' `MyCommand` is shared with other methods, so without this clear `AddWithValue` would
            ' add a second parameter on top of any earlier one.
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@rperi", idatel)
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then

                For vcde = 0 To MyData.Rows.Count - 1
                    ' Cells follow columns 0 to 8: description, amount, type key, concept key,
                    ' reference, `rclasskey` as ID Ref, `rsid` as ID Main, the currency name from
                    ' `rmone`, and the exchange rate. Amounts pass through `Reemplazardecimales`
                    ' and then `CDbl`, and are formatted to `decTot` decimals. A value that `CDbl`
                    ' cannot parse sends control to the Catch, which returns False and leaves the
                    ' rows added so far in `db1`.
                    db1.Rows.Add(New Object() {MyData.Rows(vcde).Item("rdesc").ToString, My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("rvalor").ToString.ToUpper)), decTot, 1), MyData.Rows(vcde).Item("rtipkey").ToString, MyData.Rows(vcde).Item("rconcepkey").ToString, MyData.Rows(vcde).Item("rref").ToString, Val(MyData.Rows(vcde).Item("rclasskey").ToString), Val(MyData.Rows(vcde).Item("rsid").ToString), DevMonedaSTR(CInt(Val(MyData.Rows(vcde).Item("rmone").ToString))), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("rtasac").ToString)), decTot, 1)})
                Next
                ' Remove-all is enabled only when rows were found and the period is open. When no
                ' rows come back, the button keeps its previous state.
                If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
                    cmdremoveall.Enabled = False
                Else
                    cmdremoveall.Enabled = True
                End If
                xme = True
            Else
                xme = False

            End If
            ' The connection is closed first. `SumarRecibos` then totals the grid as it was just
            ' filled.
            CN_Close(CoN)
            SumarRecibos()
            Return xme
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills `DbRecibos` with 18 columns from `recibofinal`, filtered by period and `lcjto` and
    ''' ordered by owner. It does not call `ConectaLe` itself: it queries through `CoN` as it is set
    ''' and closes it afterwards. It returns True when rows were found and False when there are none
    ''' or on any exception.
    ''' </summary>
    Friend Function GetRecibosByAll(ByVal idatel As String, ByVal lcjto As Integer) As Boolean
        Me.DbRecibos.Columns.Clear()

        Me.DbRecibos.Columns.Add(0, "Recibo")
        Me.DbRecibos.Columns.Add(1, "Propietario")
        Me.DbRecibos.Columns.Add(2, "Inmueble")
        Me.DbRecibos.Columns.Add(3, "ID Prop")
        Me.DbRecibos.Columns.Add(4, "ID Inmu")
        Me.DbRecibos.Columns.Add(5, "Alicuota")
        Me.DbRecibos.Columns.Add(6, "Total General " & Mone.ToString)
        Me.DbRecibos.Columns.Add(7, "Cuota Especial " & Mone.ToString)
        Me.DbRecibos.Columns.Add(8, "T. Fondos " & Mone.ToString)
        Me.DbRecibos.Columns.Add(9, "Deuda previa " & Mone.ToString)
        Me.DbRecibos.Columns.Add(10, "Intereses " & Mone.ToString)
        Me.DbRecibos.Columns.Add(11, "Total Recibo " & Mone.ToString)
        Me.DbRecibos.Columns.Add(12, "Total Pagado " & Mone.ToString)
        Me.DbRecibos.Columns.Add(13, "Total Debe " & Mone.ToString)
        Me.DbRecibos.Columns.Add(14, "Status")
        Me.DbRecibos.Columns.Add(15, "Tasa de Cambio A " & Mone.ToString)
        Me.DbRecibos.Columns.Add(16, "Tasa de Cambio B " & Mone.ToString)
        Me.DbRecibos.Columns.Add(17, "Moneda ")

        Me.DbRecibos.Columns(0).Width = 80
        Me.DbRecibos.Columns(1).Width = 200
        Me.DbRecibos.Columns(3).Width = 40
        Me.DbRecibos.Columns(4).Width = 40
        Me.DbRecibos.Columns(5).Width = 75

        Me.DbRecibos.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DbRecibos.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Try
            Dim vcde As Integer
            MyData = New DataTable
            MyCommand.Connection = CoN
            Dim ordD As String = " order by frprop asc"
            MyCommand.CommandText = "select * from recibofinal where frperiodo=@frperiodo and frcjto=" & Val(lcjto) & ordD & ";"
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@frperiodo", idatel)
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Dim xme As Boolean = False
            If MyData.Rows.Count > 0 Then
                For vcde = 0 To MyData.Rows.Count - 1
                    ' "Total Debe" is derived here rather than read from the table. For example,
                    ' `frtotal` 150.00 and `frtotpagado` 100.00 give 50.00, and overpayment gives
                    ' a negative debt.
                    Dim vcdx As Double = CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtotal").ToString.ToUpper))
                    Dim vcdc As Double = CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtotpagado").ToString.ToUpper))
                    Dim vcdr As Double = vcdx - vcdc
                    Dim ttwo As Double = CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtot2").ToString.ToUpper))
                    ' Column 5 receives the `frtot2` text unformatted, so it keeps its stored
                    ' precision. Status and currency go in as numbers through `Val`, and the
                    ' remaining amounts are formatted to `decTot` decimals.
                    Me.DbRecibos.Rows.Add(New Object() {MyData.Rows(vcde).Item("frid").ToString, MyData.Rows(vcde).Item("frprop").ToString, MyData.Rows(vcde).Item("frinm").ToString, Val(MyData.Rows(vcde).Item("fridprop").ToString), Val(MyData.Rows(vcde).Item("fridinm").ToString), Reemplazardecimales(MyData.Rows(vcde).Item("frtot2").ToString.ToUpper), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtot1").ToString.ToUpper)), decTot, 1), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtot3").ToString.ToUpper)), decTot, 1), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtot4").ToString.ToUpper)), decTot, 1), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtot5").ToString.ToUpper)), decTot, 1), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtotint").ToString.ToUpper)), decTot, 1), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("frtotal").ToString.ToUpper)), decTot, 1), My_Formati(vcdc, decTot, 1), My_Formati(vcdr, decTot, 1), Val(MyData.Rows(vcde).Item("frstatus").ToString), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("ftasa2").ToString.ToUpper)), decTot, 1), My_Formati(CDbl(Reemplazardecimales(MyData.Rows(vcde).Item("ftasa3").ToString.ToUpper)), decTot, 1), Val(MyData.Rows(vcde).Item("fmone").ToString)})

                Next

                xme = True
            Else
                xme = False
            End If
            ' The summary labels are refreshed on both the empty and non-empty paths, but not when
            ' an exception is caught.
            SumarRecibosListos()
            CN_Close(CoN)
            Return xme
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Walks `DbRecibos` and first sets any non-numeric cell in columns 11 to 13 to 0, so the
    ''' `CDbl` calls below cannot fail on blanks. It sums total, paid and debt into `vZ(2..4)` and
    ''' counts each row as paid or pending. Example: rows (100, 100, 0) and (80, 30, 50) give 1
    ''' paid, 1 pending, and totals 180, 130 and 50.
    ''' </summary>
    Private Sub SumarRecibosListos()
        Dim I As Integer
        Dim vZ(5) As Double
        For I = 0 To DbRecibos.Rows.Count - 1
            If Not IsNumeric(DbRecibos.Item(11, I).Value) Then DbRecibos.Item(11, I).Value = 0
            If Not IsNumeric(DbRecibos.Item(12, I).Value) Then DbRecibos.Item(12, I).Value = 0
            If Not IsNumeric(DbRecibos.Item(13, I).Value) Then DbRecibos.Item(13, I).Value = 0
            vZ(2) += CDbl(DbRecibos.Item(11, I).Value)
            vZ(3) += CDbl(DbRecibos.Item(12, I).Value)         'pagado
            vZ(4) += CDbl(DbRecibos.Item(13, I).Value) 'deuda
            ' A row counts as paid only when total and paid are exactly equal as Doubles. A row
            ' whose paid amount exceeds its total therefore counts as pending.
            If CDbl(DbRecibos.Item(11, I).Value) = CDbl(DbRecibos.Item(12, I).Value) Then
                vZ(1) += 1
            Else
                vZ(0) += 1
            End If
        Next
        Label30.Text = "Recibos Pendientes"
        Label14.Text = vZ(0)
        Label32.Text = "Recibos Pagados"
        Label31.Text = vZ(1)
        Label27.Text = "Total Recibos " & Mone.ToString 'total 
        Label29.Text = My_Formati(vZ(2), decTot, 1)
        Label34.Text = "Total Pagado " & Mone.ToString 'pagado
        Label33.Text = My_Formati(vZ(3), decTot, 1)
        Label24.Text = "Total Deuda " & Mone.ToString
        Label25.Text = My_Formati(vZ(4), decTot, 1)
    End Sub
    ''' <summary>
    ''' Abandons an edit. It locks and clears the entry controls, re-enables the period and status
    ''' controls, and reloads the period through `GetReciboMain` using the month label and
    ''' `IdCjtoActual`.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        UnlockAdds(False)
        ClearAdds()
        tlstatus.Enabled = True
        cmdcancel.Enabled = False
        date1.Enabled = True
        btnGO.Enabled = True
        GetReciboMain(lblmonth.Text, IdCjtoActual)
        ToolStrip1.Focus()
    End Sub
    ''' <summary>
    ''' Moves the row at `SLROW` into the entry controls for editing. The row is removed only from
    ''' the grid, not from the database, and its `rsid` is kept in `lblidreg`. `Itsnew` is set to 1
    ''' and the period controls are disabled until cancel or save.
    ''' </summary>
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
            MsgBox("Este Periodo " & lblmonth.Text & " esta " & lblstatus.Text & "!", MsgBoxStyle.Exclamation, "Periodo " & lblstatus.Text)
        Else
            If db1.Rows.Count = 0 Then Exit Sub
            cmdremove1.Enabled = False
            cmdedit.Enabled = False
            Itsnew = 1
            UnlockAdds(True)
            Add_nameTipo()
            cmdcancel.Enabled = True
            tlstatus.Enabled = False
            date1.Enabled = False
            btnGO.Enabled = False
            cmbgastos.Focus()
            cmbgastos.Tag = Val(db1.Item(2, SLROW).Value)
            cmbgastos.Text = Dev_TipoGasto(Val(db1.Item(2, SLROW).Value))
            cmbconceptos.Tag = Val(db1.Item(3, SLROW).Value)
            ' The concept is shown as "name [key]". `cmbconceptos_SelectedIndexChanged` parses
            ' this format back by splitting on " [".
            Dim raSPA As String = GetConceptosAnd(Val(db1.Item(2, SLROW).Value), Val(db1.Item(3, SLROW).Value))
            cmbconceptos.Text = raSPA & " [" & Val(db1.Item(3, SLROW).Value) & "]"
            ' Column 0 holds the concept name followed by the detail text. Removing the name
            ' leaves the detail, e.g. "Agua Marzo" with concept "Agua" gives "Marzo". `Replace`
            ' strips every occurrence of the name, not just the first.
            txtdetalles.Text = LTrim(Replace(db1.Item(0, SLROW).Value, raSPA, ""))
            txtmonto.Text = CDbl(db1.Item(1, SLROW).Value)
            cmbmoneda.Text = db1.Item(7, SLROW).Value
            Clonarinfo()
            lblrefesp.Text = db1.Item(4, SLROW).Value
            lblidref.Text = Val(db1.Item(5, SLROW).Value)
            lblidreg.Text = Val(db1.Item(6, SLROW).Value)
            ' The row leaves only the grid, and `SumarRecibos` then drops its amount from the
            ' totals.
            db1.Rows.RemoveAt(SLROW)
            SumarRecibos()
        End If
    End Sub
    ''' <summary>
    ''' Maps type keys 0 to 5, 9 and 91 to their display names. Any other key falls back to "Gastos
    ''' Generales", the same name as key 0.
    ''' </summary>
    Private Function Dev_TipoGasto(ByVal itl As Integer) As String
        Dim vfi As String = "Gastos Generales"
        If itl = 0 Then
            vfi = "Gastos Generales"

        ElseIf itl = 1 Then
            vfi = "Gastos Individuales"

        ElseIf itl = 2 Then
            vfi = "Ingresos Generales"

        ElseIf itl = 3 Then
            vfi = "Ingresos Individuales"
        ElseIf itl = 4 Then
            vfi = "Cuotas Especiales"
        ElseIf itl = 5 Then
            vfi = "Comentarios"
        ElseIf itl = 9 Then
            vfi = "Fondos"
        ElseIf itl = 91 Then
            Return "Gastos Administrativos"
        End If
        Return vfi
    End Function
    ''' <summary>
    ''' Deletes the database row whose `rsid` sits in hidden column 6. The grid row is removed and
    ''' totals recomputed only when `CrearVarios` reports success. The two buttons disabled first
    ''' are not re-enabled here.
    ''' </summary>
    Private Sub cmdremove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremove1.Click
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
            MsgBox("Este Periodo " & lblmonth.Text & " esta " & lblstatus.Text & "!", MsgBoxStyle.Exclamation, "Periodo " & lblstatus.Text)
        Else
            If db1.Rows.Count = 0 Then Exit Sub
            cmdremove1.Enabled = False
            cmdedit.Enabled = False
            If CrearVarios("delete from recibos where rsid=" & db1.Item(6, SLROW).Value & ";", 0) Then
                db1.Rows.RemoveAt(SLROW)
                SumarRecibos()
            End If
        End If
    End Sub
    Private Sub cmdremoveall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremoveall.Click
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
            MsgBox("Este Periodo " & lblmonth.Text & " esta " & lblstatus.Text & "!", MsgBoxStyle.Exclamation, "Periodo " & lblstatus.Text)
        Else
            If db1.Rows.Count = 0 Then Exit Sub
            Dim vcpsm As Int16 = MsgBox("¿Desea Eliminar todos los registros listados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Registros")
            If vcpsm = vbNo Then Exit Sub
            cmdremove1.Enabled = False 'eliminar all
            cmdremoveall.Enabled = False
            cmdedit.Enabled = False
            ' The period text is concatenated into the SQL, so backslashes and single quotes are
            ' doubled first. The delete covers every `recibos` row for that period and
            ' `IdCjtoActual`.
            If CrearVarios("delete from recibos where rperi='" & Replace(Replace(lblmonth.Text, "\", "\\"), "'", "''") & "' and rcjto =" & IdCjtoActual & ";", 0) Then
                db1.Rows.Clear()
                SumarRecibos()
            End If
        End If
    End Sub

    Private Sub cmbconceptos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbconceptos.GotFocus
        ' Empties the system clipboard each time the concept combo gains focus.
        My.Computer.Clipboard.Clear()
    End Sub

    ''' <summary>
    ''' Every key except Enter is turned into `Chr(0)`, so nothing can be typed into the combo.
    ''' Enter jumps past the blanking to label `zas` and moves focus to `txtdetalles`.
    ''' </summary>
    Private Sub cmbconceptos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbconceptos.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                GoTo zas
        End Select
        GoTo oso
oso:    e.KeyChar = Chr(0)
zas:    If e.KeyChar = Chr(13) Then txtdetalles.Focus()
    End Sub

    ''' <summary>
    ''' The `Focused` check ignores changes made from code, such as the assignments in `cmdedit`.
    ''' The key is read from between " [" and "]", so "Agua [12]" sets the Tag to 12.
    ''' </summary>
    Private Sub cmbconceptos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbconceptos.SelectedIndexChanged
        If cmbconceptos.Focused = False Then Exit Sub
        If cmbconceptos.Text = "" Then cmbconceptos.Tag = 0
        Dim resp1 As String() = Split(Me.cmbconceptos.Text, " [")
        cmbconceptos.Tag = Val(Trim(Replace(resp1(1), "]", "")))

        ' Type keys 1 and 3 allow choosing a property for the line. Type 9 instead loads the fund
        ' for the selected concept through `GetFondoAT`.
        If Val(cmbgastos.Tag) = 1 Or Val(cmbgastos.Tag) = 3 Then
            btnpropietario.Enabled = True
        Else
            btnpropietario.Enabled = False
            If Val(cmbgastos.Tag) = 9 Then
                GetFondoAT(Val(cmbconceptos.Tag))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Types 0 and 2 never open the picker. The reference labels are cleared before the modal
    ''' `Inmuebles` dialog, so if the dialog leaves `lblidref` empty or zero, no stale reference
    ''' remains.
    ''' </summary>
    Private Sub btnpropietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpropietario.Click
        If Val(cmbgastos.Tag) = 0 Or Val(cmbgastos.Tag) = 2 Then Exit Sub
        lblrefesp.Text = ""
        lblidref.Text = ""
        Inmuebles.lblaccion.Text = 2
        Inmuebles.ShowDialog()
        If txtmonto.Enabled = False Then
            btnadd.Focus()
        Else
            txtmonto.Focus()
        End If
        ' Runs after the dialog has closed. A positive id in `lblidref` is turned into the display
        ' text for the reference.
        If Val(lblidref.Text) > 0 Then
            lblrefesp.Text = GetInmueblesyPropietario(CInt(Val(lblidref.Text)))
        End If

    End Sub
    ''' <summary>
    ''' Builds a label like "7-OwnerName (Apto A-3)" from the `Inmuebles` row with the given id. It
    ''' uses the owner id, up to 20 characters of the owner name, up to 5 characters of the property
    ''' name, and its identifier. It returns "" on connection failure, on no match, or on any
    ''' exception.
    ''' </summary>
    Friend Function GetInmueblesyPropietario(ByVal bfind As Integer) As String
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return ""

        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim rnf As String = ""
        Dim mq As String = " where idinm =" & Val(bfind) & ""
        MyCommand.CommandText = "select identificador, idpropi, inombrepropi, inombreinm FROM Inmuebles" + mq + ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                rnf = Val(MyData.Rows(0).Item("idpropi").ToString) & "-" & Strings.Left(MyData.Rows(0).Item("inombrepropi").ToString, 20) & " (" & Strings.Left(MyData.Rows(0).Item("inombreinm").ToString, 5) & " " & MyData.Rows(0).Item("identificador").ToString & ")"
                CN_Close(CoN)
            End If
            Return rnf


        Catch ex As Exception
            CN_Close(CoN)
            Return ""
        End Try
    End Function
    Private Sub txtdetalles_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdetalles.KeyPress

        ' Enter sends focus to the currency combo, or to the add button when the amount box is
        ' disabled. When property selection applies, it then opens the picker at once.
        If e.KeyChar = Chr(13) Then
            If txtmonto.Enabled = False Then
                btnadd.Focus()
            Else
                cmbmoneda.Focus()
            End If
            If btnpropietario.Enabled = True Then btnpropietario.PerformClick()
        End If

    End Sub

    Private Sub txtmonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmonto.KeyPress
        ' Both '.' and ',' are converted through `Cambiadecimales`. Afterwards only digits,
        ' backspace, Enter and the two separators are let through, and Enter jumps to the add
        ' button.
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case Chr(48) To Chr(57), Chr(8), Chr(13), ",", "."
            Case Else : e.KeyChar = Chr(0)
        End Select
        If e.KeyChar = Chr(13) Then btnadd.Focus()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The concept list is reloaded after the modal dialog closes, so any changes made there
        ' appear in the combo.
        model.ShowDialog()
        Add_Conceptos()
    End Sub

    ''' <summary>
    ''' Does nothing for a period that is already blocked or closed. Otherwise it asks for
    ''' confirmation and then writes status 3 through `BloqRecibos`.
    ''' </summary>
    Private Sub BloquedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BloquedoToolStripMenuItem.Click
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then Exit Sub
        Dim vmss As Int16 = MsgBox("¿Desea Bloquear el periodo " + lblmonth.Text + " que esta en proceso?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Bloquear periodo " + lblmonth.Text)
        If vmss = vbNo Then Exit Sub
        BloqRecibos(3)
    End Sub
    ''' <summary>
    ''' Stores the given status and the current `Vmone1` rate, prepared by
    ''' `PrepararMontosDBLparaDB`, on the `mrecibos` row for this period and `IdCjtoActual`. After a
    ''' successful update it reloads the period and resets the entry controls the same way cancel
    ''' does.
    ''' </summary>
    Public Function BloqRecibos(ByVal statu As Integer) As Boolean
        If CrearVarios("update mrecibos set mstatus=" & statu & ",matasac=" & PrepararMontosDBLparaDB(Vmone1) & " where mperi='" & Replace(Replace(lblmonth.Text, "\", "\\"), "'", "''") + "' and mcjto=" & IdCjtoActual & ";", 0) Then  'blq
            GetReciboMain(lblmonth.Text, IdCjtoActual)
            cmdcancel.Enabled = False
            UnlockAdds(False)
            ClearAdds()
            date1.Enabled = True
            btnGO.Enabled = True
            ToolStrip1.Focus()
        End If
    End Function

End Class
