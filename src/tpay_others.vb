' A form that gathers the non-cash part of a payment as a list of bank movements and hands that
' list back to PagoCtrl. The caller opens it through SerieAcciLocalDepTrans, which passes the
' amount due, the amount already paid, two exchange rates and an earlier list string. That string
' is parsed into grid db1 and totalled by SumaTrans. Each new entry is typed into the input
' controls, converted through CambiarMoneda and MoneyCalculate, checked by Istok and btnagree, and
' appended to the grid. Button1 writes the grid back in the same "*"-field, "|"-row format, with
' the totals, into PagoCtrl's labels. txtc1.Tag holds the pending amount in base currency for all
' these handlers.
Imports System.Math

Public Class tpay_others

    ''' <summary>
    ''' Set by SerieAcciLocalDepTrans and read only by Button1_Click, where only the value 1 adds
    ''' the lower-bound check.
    ''' </summary>
    Dim CerrarsiFalta As Short
    ''' <summary>
    ''' Amount due. It is the upper bound Button1 enforces and the target at which btnagree closes
    ''' the form on its own.
    ''' </summary>
    Dim masmount As Double
    ''' <summary>
    ''' Amount already paid by other means. It is added to the grid total in every comparison
    ''' against masmount.
    ''' </summary>
    Dim PagadoTot As Double
    ''' <summary>
    ''' Index of the grid row picked by hacer. btnedit and btnremove act on this row.
    ''' </summary>
    Dim slrow As Integer
    ''' <summary>
    ''' Start from Vmone1 and Vmone2, then SerieAcciLocalDepTrans overwrites them. GetCambioTasaAqui
    ''' returns them for Mone1 and Mone2.
    ''' </summary>
    Dim MaintasaA As Double = Vmone1
    Dim Maintasab As Double = Vmone2
    ''' <summary>
    ''' Caller key. Button1 lifts the upper-bound check when it is "PagoCtrl" or "Egresos" and the
    ''' amount due is 0.
    ''' </summary>
    Dim AquienLlamas As String

    Private Sub Transdep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        Label35.Text = Mone.ToString
        Label2.Text = "Total Otros " & Mone.ToString
        date1.Text = Main.lblfecaja.Text
        cmbmoneda.Items.Clear()
        cmbmoneda.Items.Add(Mone.ToString())
        cmbmoneda.Items.Add(Mone1.ToString())
        cmbmoneda.Items.Add(Mone2.ToString())
        cmbmoneda.Text = Mone.ToString()
        ' A rate of 0 marks the base currency, matching what GetCambioTasaAqui returns for Mone.
        txttasacambio.Text = 0
        Istok()
        If cmbcuenta1.Enabled = True Then cmbcuenta1.Focus()
    End Sub


    Private Sub Transdep_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        cmbmedio.Focus()
    End Sub

    ''' <summary>
    ''' Entry point the caller uses to fill the form. The list must be parsed before the remaining
    ''' amount is computed, because that amount subtracts the parsed total. Example: monto 100,
    ''' yapagado 30 and a list summing 20 leave 100 - (30 + 20) = 50 in txtc1 and its Tag.
    ''' </summary>
    Friend Function SerieAcciLocalDepTrans(ikey As String, ilo As Short, monto As Double, yapagado As Double, datoslin As String, LaUbica As String, ntasaa As Double, ntasab As Double) As Boolean
        AquienLlamas = ikey
        CerrarsiFalta = ilo        'si es 1, funcion como cerrar al llenar, sin embargo si es 2 aunque mayor el monto se puede salir sin cerrar.
        masmount = monto
        PagadoTot = yapagado
        MaintasaA = ntasaa
        Maintasab = ntasab
        ' AddListBansk sets lbltotalotros, which the subtraction below reads, so this call has to
        ' come first.
        AddListBansk(datoslin)
        RechargData()               'ahora carga todo aqui
        ' Clears the account labels so a value left from an earlier use cannot reach btnagree's
        ' account check.
        lblidbanco1.Text = ""
        lblbanco1.Text = ""
        lblcta1.Text = ""
        lblmonedacuenta.Text = ""
        lblins1.Text = ""
        lblins2.Text = ""
        lblins3.Text = ""
        lblins4.Text = ""
        If yapagado < monto Then
            txtc1.Text = monto - (yapagado + lbltotalotros.Text)
            ' Tag keeps the remaining amount in the base currency. CambiarMoneda divides it by the rate
            ' whenever another currency is chosen.
            txtc1.Tag = txtc1.Text
        Else
            txtc1.Text = 0
            txtc1.Tag = 0
        End If
        ' ikey picks the caption and the label wording. The LaUbica values in the lists below are
        ' the outflow kinds and get the "Descontar" wording.
        If ikey = "Pagos" Then
            Text = "Otros Pagos - Cliente"
            lblinfr.Text = "Abono en la Cuenta"
        ElseIf ikey = "PagoCtrl" Then
            If LaUbica = "EGRESO" Or LaUbica = "EGRESO PA" Or LaUbica = "INGRESO SALDO PROVEEDOR" Or LaUbica = "PAGO DOCUMENTO" Or LaUbica = "PRESTAMO A EMPLEADO" Or LaUbica = "DEVOLUCIONES - NOTA DE CREDITO" Or LaUbica = "PAGO DOCUMENTO CONTADO" Or LaUbica = "PAGO DOCUMENTO GASTO CONTADO" Then
                Text = "EGRESOS - RETIROS"
                lblinfr.Text = "Descontar desde la Cuenta"
            Else
                Text = "INGRESOS - APORTES"
                lblinfr.Text = "Abono en la Cuenta"
            End If
        ElseIf ikey = "Egresos" Then
            ' For "Egresos" with no accounts loaded, the user is warned and the account combo is
            ' locked.
            If cmbcuenta1.Items.Count = 0 Then
                MsgBox("¡No hay cuentas bancarias registradas!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Sin cuentas definidas")
                cmbcuenta1.Enabled = False
            End If
            If LaUbica = "EGRESO" Or LaUbica = "EGRESO PA" Or LaUbica = "INGRESO SALDO PROVEEDOR" Or LaUbica = "PAGO DOCUMENTO" Or LaUbica = "PRESTAMO A EMPLEADO" Or LaUbica = "DEVOLUCIONES - NOTA DE CREDITO" Or LaUbica = "PAGO DOCUMENTO CONTADO" Or LaUbica = "PAGO DOCUMENTO GASTO CONTADO" Then
                Text = "RETIRAR, TRANSFERIR O DESCONTAR"
                lblinfr.Text = "Descontar desde la Cuenta"
            Else
                Text = "ENVIAR, TRANSFERIR O DEPOSITAR"
                lblinfr.Text = "Abono en la Cuenta"
            End If
        ElseIf ikey = "CambioVuelto" Then
            ' "CambioVuelto" changes the caption only for this one location; any other location
            ' keeps the form's existing caption.
            If LaUbica = "EGRESO POR DEVOLUCIÓN" Then
                Text = "EGRESOS - POR DEVOLUCIÓN"
                lblinfr.Text = "Descontar desde la Cuenta"
            End If
        End If
        cmbmedio.Focus()
    End Function


    ''' <summary>
    ''' With accounts loaded, the currency follows the chosen account, so cmbmoneda is locked.
    ''' Without accounts, the user picks the currency and a generic list of media.
    ''' </summary>
    Public Sub RechargData()
        If CArgaLosBancoseInstr(cmbcuenta1) = True Then
            cmbcuenta1.Enabled = True
            cmbmoneda.Enabled = False
        Else
            cmbcuenta1.Enabled = False
            cmbmoneda.Enabled = True
            cmbmedio.Items.Clear()
            cmbmedio.Items.Add("Deposito No Específico")
            cmbmedio.Text = "Deposito No Específico"
            cmbmedio.Items.Add("Transferencia No Especifica")
            cmbmedio.Items.Add("Pago Movil")
            cmbmedio.Items.Add("Huella Digital")
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the grid's eight columns and loads rows from a "|"-separated list of "*"-separated
    ''' fields. Column 4 is the base-currency amount, 6 the currency name and 7 the amount in that
    ''' currency.
    ''' </summary>
    Private Sub AddListBansk(ByVal elclist As String)
        ' Reset first so an empty list leaves a total of 0 for SerieAcciLocalDepTrans.
        lbltotalotros.Text = 0
        db1.Rows.Clear()
        db1.Columns.Clear()
        db1.Rows.Clear()
        db1.Columns.Add(0, "Fecha")
        db1.Columns.Add(1, "Referencia")
        db1.Columns.Add(2, "ID")
        db1.Columns.Add(3, "Banco")
        db1.Columns.Add(4, "Importe " & Mone.ToString)
        db1.Columns.Add(5, "Medio")
        db1.Columns.Add(6, "Moneda")
        db1.Columns.Add(7, "MontoValor")
        db1.Columns(0).Width = 80
        db1.Columns(2).Width = 50

        Try
            If elclist = "" Then
                Exit Sub
            Else
                Dim textoSp() As String
                textoSp = Split(elclist, "|")
                ' The list string ends with "|", so Split leaves an empty last element that the
                ' loop skips. Example: "a*b*c*d*e*f*g*h|" splits into two parts and only part 0
                ' becomes a row. A part with fewer than eight fields throws inside the Try and
                ' ends parsing without calling SumaTrans.
                For i As Integer = LBound(textoSp) To UBound(textoSp) - 1
                    Dim txt() As String
                    txt = Split(textoSp(i), "*")
                    db1.Rows.Add(txt(0), txt(1), txt(2), txt(3), txt(4), txt(5) & "", txt(6), txt(7))
                Next
                SumaTrans()
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Adds column 4 of every numeric row into the overall base total. Column 7 is added into one
    ''' of three per-currency totals by matching column 6. Example: rows (base 50, Mone1, 10) and
    ''' (base 20, Mone, 20) give total 70, lblFull1 10 and lblFull0 20. An empty grid returns
    ''' without touching the labels.
    ''' </summary>
    Private Sub SumaTrans()
        If db1.RowCount = 0 Then Exit Sub
        Dim Fila As Integer, tofull As Double, tofull1 As Double, tofull2 As Double, tofull0 As Double
        For Fila = 0 To db1.Rows.Count - 1
            If IsNumeric(db1.Item(4, Fila).Value) Then tofull = tofull + db1.Item(4, Fila).Value
            If db1.Item(6, Fila).Value = Mone1.ToString() Then tofull1 = tofull1 + db1.Item(7, Fila).Value
            If db1.Item(6, Fila).Value = Mone2.ToString() Then tofull2 = tofull2 + db1.Item(7, Fila).Value
            If db1.Item(6, Fila).Value = Mone.ToString() Then tofull0 = tofull0 + db1.Item(7, Fila).Value
        Next
        lbltotalotros.Text = My_Formati(tofull, decTot, 1)
        lblFull0.Text = My_Formati(tofull0, decTot, 0)
        lblFull1.Text = My_Formati(tofull1, decTot, 0)
        lblFull2.Text = My_Formati(tofull2, decTot, 0)
    End Sub


    ''' <summary>
    ''' Fills the given combo with one item per bank account of the current set, formatted "id -
    ''' bank(7 chars) - account -currency-instru2-instru3". cmbcuenta1_SelectedIndexChanged splits
    ''' items on "-" by these positions. It returns True only when at least one row was read, and
    ''' False on a failed connection, no rows or an exception.
    ''' </summary>
    Friend Function CArgaLosBancoseInstr(ByVal slo As Object) As Boolean
        Dim ct As New ComboBox
        ' ct refers to the passed combo, so clearing and adding here change the caller's control.
        ct = slo : ct.Items.Clear()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False   'Conexión al Server
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select bid,bcuenta,bbanco,bmoneid,instru1,instru2,instru3,instru4 from banco where bidcjto=@bidcjto;"
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@bidcjto", IdCjtoActual)
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                For n As Integer = 0 To MyData.Rows.Count - 1
                    ct.Items.Add(MyData.Rows(n)!bid.ToString() & " - " & Strings.Left(MyData.Rows(n)!bbanco.ToString(), 7) & " - " & MyData.Rows(n)!bcuenta.ToString() & " -" & DevMonedaSTR(Val(MyData.Rows(n)!bmoneid.ToString())) & "-" & MyData.Rows(n)!instru2.ToString() & "-" & MyData.Rows(n)!instru3.ToString())
                Next
                CN_Close(CoN)
                Return True
            End If
            CN_Close(CoN) : Return False    'Si no hay datos se devuelve 
        Catch myerror As Exception
            CN_Close(CoN) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Puts the converted amount into lbltotalmonto. btnagree later stores that value as the
    ''' base-currency column 4.
    ''' </summary>
    Public Sub MoneyCalculate(ByVal nmonto As Double, ntasa As Double)
        lbltotalmonto.Text = My_Formati(PriceInDifMoneyUPS(nmonto, ntasa), decTot, 1)
    End Sub


    ''' <summary>
    ''' Recomputes the displayed amount and enables btnagree only when the amount is nonzero, a
    ''' reference is typed and, if the account combo is enabled, an account is chosen. Non-numeric
    ''' text counts as 0.
    ''' </summary>
    Private Sub Istok()
        Dim Valtx1 As Double = 0, Valtx2 As Double = 0
        If IsNumeric(txtc1.Text) Then Valtx1 = txtc1.Text
        If IsNumeric(txttasacambio.Text) Then Valtx2 = txttasacambio.Text
        MoneyCalculate(Valtx1, Valtx2)
        'aqui evaluamos si todo esta en cero/vacio 
        Dim todo As Integer = 0
        If Valtx1 = 0 Then todo = todo + 1
        If txtref1.Text = "" Then todo = todo + 1
        If cmbcuenta1.Enabled And cmbcuenta1.Text = "" Then todo = todo + 1
        If todo = 0 Then btnagree.Enabled = True Else btnagree.Enabled = False
    End Sub


    ''' <summary>
    ''' Replaces every key except Enter, so the medium can only be picked, not typed. Enter moves on
    ''' to the date.
    ''' </summary>
    Private Sub cmbmedio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbmedio.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
            Case Else
                e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then
            date1.Focus()
        End If
    End Sub


    Private Sub cmbcuenta1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbcuenta1.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
            Case Else
                e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then txtc1.Focus()
    End Sub


    ''' <summary>
    ''' Splits the chosen item by CArgaLosBancoseInstr's format. Example: "3 - Bank - 0102 -C-5-0"
    ''' gives id "3 ", currency "C", lblins1 5 and lblins2 0. The media are then Deposito,
    ''' Transferencia and Pago Movil, without Huella Digital.
    ''' </summary>
    Private Sub cmbcuenta1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbcuenta1.SelectedIndexChanged
        If cmbcuenta1.Text = "" Then Exit Sub
        Dim loDato() As String
        loDato = Split(cmbcuenta1.Text, "-")
        lblidbanco1.Text = loDato(0)
        lblbanco1.Text = loDato(1)
        lblcta1.Text = loDato(2)
        ' The account's currency drives cmbmoneda. CambiarMoneda then reconverts the pending amount and
        ' loads the matching rate.
        lblmonedacuenta.Text = Trim(loDato(3))
        lblins1.Text = Val(Trim(loDato(4)))
        lblins2.Text = Val(Trim(loDato(5)))

        'en lblins1 = 5 -> 5 grupos de comision, si lblins1= 0 no tiene Pago Movil | si lblins= es 4 -> 7,7 % es Huella Digital
        'validar a cual moneda se va a enlazar (moneda de la cta.)
        cmbmoneda.Text = lblmonedacuenta.Text
        'centralizado
        cmbmedio.Items.Clear()
        cmbmedio.Items.Add("Deposito")
        cmbmedio.Items.Add("Transferencia")
        cmbmedio.Text = "Transferencia"
        If Val(lblins1.Text) > 0 Then cmbmedio.Items.Add("Pago Movil")
        If Val(lblins2.Text) > 0 Then cmbmedio.Items.Add("Huella Digital")
        ' Called directly because setting cmbmoneda.Text from code fails the Focused check in
        ' cmbmoneda_SelectedIndexChanged.
        CambiarMoneda()    'cambiando de moneda...
        Istok() : txtc1.Focus()
    End Sub

    ''' <summary>
    ''' Cambiadecimales maps "." and "," first. Then only digits, backspace, Enter, comma and period
    ''' pass. On Enter, focus goes to the rate field only for a foreign currency, since the
    ''' base-currency rate is read-only.
    ''' </summary>
    Private Sub txtc1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtc1.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case Chr(48) To Chr(57), Chr(8), Chr(13), Chr(44), Chr(46)
            Case Else
                e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then        'aceptamos
            If cmbmoneda.Text <> Mone.ToString Then txttasacambio.Focus() Else cmbmedio.Focus()
        End If
    End Sub

    Private Sub txtc1_TextChanged(sender As Object, e As EventArgs) Handles txtc1.TextChanged
        If txtc1.Focused = False Then Exit Sub          'fue un cambio desde codigo no actuamos
        Istok()
    End Sub

    ''' <summary>
    ''' Enter submits the entry when btnagree is enabled; otherwise focus returns to the medium.
    ''' </summary>
    Private Sub txttasacambio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttasacambio.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case Chr(48) To Chr(57), Chr(8), Chr(13), Chr(44), Chr(46)
            Case Else
                e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then        'aceptamos
            If btnagree.Enabled = True Then btnagree.PerformClick() Else cmbmedio.Focus()
        End If
    End Sub

    Private Sub txttasacambio_TextChanged(sender As Object, e As EventArgs) Handles txttasacambio.TextChanged
        If txttasacambio.Focused = False Then Exit Sub          'fue un cambio desde codigo no actuamos
        Istok()
    End Sub

    ''' <summary>
    ''' Istok runs first so the button state reflects the current reference before the click is
    ''' attempted.
    ''' </summary>
    Private Sub txtref1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtref1.KeyPress
        If e.KeyChar = Chr(13) Then      'aceptamos
            Istok()
            If btnagree.Enabled = True Then btnagree.PerformClick()
        End If
    End Sub

    Private Sub txtref1_TextChanged(sender As Object, e As EventArgs) Handles txtref1.TextChanged
        If txtref1.Focused = False Then Exit Sub          'fue un cambio desde codigo no actuamos
        Istok()
    End Sub

    Private Sub date1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles date1.KeyPress
        If e.KeyChar = Chr(13) Then txtref1.Focus()         'aceptamos
    End Sub

    Private Sub date1_ValueChanged(sender As Object, e As EventArgs) Handles date1.ValueChanged
        If date1.Focused = False Then Exit Sub          'fue un cambio desde codigo no actuamos
        Istok()
    End Sub

    ''' <summary>
    ''' Removing the last row resets the labels here, because SumaTrans leaves them unchanged on an
    ''' empty grid.
    ''' </summary>
    Private Sub btnremove_Click(sender As Object, e As EventArgs) Handles btnremove.Click
        If db1.Rows.Count = 0 Then Exit Sub
        If db1.Rows.Count = 1 Then
            db1.Rows.Clear()
            lbltotalotros.Text = 0
            lblFull0.Text = 0 : lblFull1.Text = 0 : lblFull2.Text = 0
        Else
            db1.Rows.RemoveAt(slrow)
            SumaTrans()
        End If
        btnedit.Enabled = False
        btnremove.Enabled = False
    End Sub

    ''' <summary>
    ''' Moves the selected row back into the inputs and removes it from the grid, so adding it again
    ''' through btnagree replaces it. The Tag gets the base amount from column 4 so CambiarMoneda
    ''' can convert it again.
    ''' </summary>
    Private Sub btnedit_Click(sender As Object, e As EventArgs) Handles btnedit.Click
        If db1.Rows.Count = 0 Then Exit Sub
        date1.Text = db1.Item(0, slrow).Value
        txtref1.Text = db1.Item(1, slrow).Value
        lblidbanco1.Text = db1.Item(2, slrow).Value
        lbltotalmonto.Text = db1.Item(4, slrow).Value
        cmbmedio.Text = db1.Item(5, slrow).Value
        cmbmoneda.Text = db1.Item(6, slrow).Value
        txtc1.Text = db1.Item(7, slrow).Value
        txtc1.Tag = db1.Item(4, slrow).Value
        If Val(lblidbanco1.Text) > 0 And cmbcuenta1.Enabled Then
            cmbcuenta1.Text = ""
            Try
                If cmbcuenta1.Items.Count > 0 Then
                    For n As Integer = 0 To cmbcuenta1.Items.Count - 1
                        Dim item1 As String = cmbcuenta1.Items.Item(n).ToString
                        ' Matches by the id at the start of each item. Example: "12 - Bank..."
                        ' gives Left 4 "12 -", which becomes "12" after "-" and spaces are
                        ' stripped.
                        If Val(lblidbanco1.Text) = Val(Trim(Replace(Replace(Strings.Left(item1, 4), "-", ""), " ", ""))) Then
                            cmbcuenta1.Text = item1
                            Exit For
                        End If
                    Next
                End If
            Catch ex As Exception
            End Try
        End If

        If db1.Rows.Count = 1 Then
            db1.Rows.Clear()
            lbltotalotros.Text = 0
            lblFull0.Text = 0 : lblFull1.Text = 0 : lblFull2.Text = 0
        Else
            db1.Rows.RemoveAt(slrow)
            SumaTrans()
        End If
        btnedit.Enabled = False
        btnremove.Enabled = False
        Istok()     'recalculamos
    End Sub


    ''' <summary>
    ''' Records the current row and enables edit and remove. The guard covers clicks on an empty
    ''' grid.
    ''' </summary>
    Private Sub hacer()
        If db1.Rows.Count = 0 Then Exit Sub      'evitamos dobles click en db1vacia
        slrow = db1.CurrentRow.Index : btnremove.Enabled = True : btnedit.Enabled = True
    End Sub

    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        hacer()
    End Sub

    ''' <summary>
    ''' The button is enabled first because PerformClick does nothing on a disabled button.
    ''' </summary>
    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If db1.Rows.Count = 0 Then Exit Sub
        btnedit.Enabled = True
        btnedit.PerformClick()
    End Sub

    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        hacer()
    End Sub


    ''' <summary>
    ''' Accepts the list and closes. A negative total is clamped to 0. The totals are checked
    ''' against the amount due, and the grid is written into PagoCtrl.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lbltotalotros.Text <= 0 Then lbltotalotros.Text = 0
        If CerrarsiFalta = 1 Then
            ' In mode 1, only a nonzero total that, with earlier payments, stays below the amount
            ' due is refused. A total of 0 may still leave.
            If lbltotalotros.Text > 0 And (lbltotalotros.Text + PagadoTot) < masmount Then
                MsgBox("El Valor total en " & cmbmedio.Text & " debe ser igual a " & My_Formati(masmount, decTot, 1), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Valor inferior al Total") : Exit Sub
            End If
        End If
        Dim otroscero As Boolean = False
        If AquienLlamas = "PagoCtrl" And masmount = 0 Then otroscero = True
        If AquienLlamas = "Egresos" And masmount = 0 Then otroscero = True
        ' Example: masmount 100 with a total of 120 is refused, unless the caller is "PagoCtrl" or
        ' "Egresos" and masmount is 0.
        If lbltotalotros.Text > masmount And otroscero = False Then MsgBox("El Valor total en " & cmbmedio.Text & " No puede ser Mayor a " & My_Formati(masmount, decTot, 1), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Valor superior al total") : Exit Sub

        Dim lista1 As String = "", ctrref As String = ""
        ' Writes rows in the same format AddListBansk reads, including the trailing "|". ctrref is
        ' a short summary per row: 5 characters of the medium, 4 of the reference and 3 of the
        ' bank, each followed by "/".
        For NR = 0 To db1.RowCount - 1
            lista1 &= db1.Item(0, NR).Value & "*" & db1.Item(1, NR).Value & "*" & db1.Item(2, NR).Value & "*" & db1.Item(3, NR).Value & "*" & db1.Item(4, NR).Value & "*" & db1.Item(5, NR).Value & "*" & db1.Item(6, NR).Value & "*" & db1.Item(7, NR).Value & "|"
            ctrref = ctrref + Strings.Left(db1.Item(5, NR).Value, 5) & " " & Strings.Left(db1.Item(1, NR).Value, 4) & " " & Strings.Left(db1.Item(3, NR).Value, 3) & "/"
        Next

        PagoCtrl.lblotros.Tag = ctrref
        PagoCtrl.lblotros.Text = My_Formati(lbltotalotros.Text, decTot, 1)
        PagoCtrl.lbldet_otrospagos.Text = lista1

        PagoCtrl.lblotr0.Text = My_Formati(lblFull0.Text, decTot, 1)
        PagoCtrl.lblotr1.Text = My_Formati(lblFull1.Text, decTot, 1)
        PagoCtrl.lblotr2.Text = My_Formati(lblFull2.Text, decTot, 1)

        Me.Close() : Dispose()
    End Sub


    ''' <summary>
    ''' Adds one entry after checks: the date is not later than the cash date, the amount is numeric
    ''' and positive, a reference is present, and a valid account exists for Deposito or
    ''' Transferencia. Then it resets the inputs and either closes through Button1 or prefills what
    ''' is still due.
    ''' </summary>
    Private Sub btnagree_Click(sender As Object, e As EventArgs) Handles btnagree.Click
        Dim mfec As Date = eformatTime(Main.lblfecaja.Text)
        Dim nfech As Date = eformatTime(date1.Text)
        If nfech > mfec Then
            MsgBox("¡La fecha seleccionada es mayor a la fecha actual!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Cuentas Bancarias")
            date1.Focus()
        Else
            If IsNumeric(txtc1.Text) = False Then Exit Sub

            If txtref1.Text = "" Then
                MsgBox("Debe especificar el Número de Referencia", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Datos incompletos") : Exit Sub
            End If

            If txtc1.Text <= 0 Then Exit Sub
            'revisamos si es deposito y que se haya seleccionado una cuenta
            If cmbmedio.Text = "Deposito" Or cmbmedio.Text = "Transferencia" Then
                If cmbcuenta1.Text = "" Then
                    MsgBox("¡Debe seleccionar la cuenta donde se realizó el abono!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Cuenta Incorrecta") : Exit Sub
                End If
                If Val(lblidbanco1.Text) = 0 Then    'si es algo diferente nos salimos
                    MsgBox("¡No hay ninguna cuenta valida seleccionada!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Cuenta inexistente") : Exit Sub
                End If
            End If
            ' "|" and "*" are stripped from free text so a row cannot break the list format. The
            ' column order must match AddListBansk and Button1.
            db1.Rows.Add(date1.Text, Replace(Replace(txtref1.Text, "|", ""), "*", ""), Val(lblidbanco1.Text), Replace(Replace(lblbanco1.Text, "|", ""), "*", ""), My_Formati(lbltotalmonto.Text, decTot, 1), cmbmedio.Text & "", cmbmoneda.Text & "", My_Formati(txtc1.Text, decTot, 1))
            txtc1.Text = 0
            txtc1.Tag = 0
            lbltotalmonto.Text = 0
            txtref1.Text = ""
            cmbcuenta1.Text = ""
            ' Restores the combo states and, when there are no accounts, the generic media list.
            RechargData()      'recargamos para verla disponibles con saldo
            cmbmoneda.Text = Mone.ToString
            cmbmedio.Text = ""
            btnagree.Enabled = False
            SumaTrans()
            ' Example: masmount 100, PagadoTot 30 and a grid total of 50 leave Inudm 20. That
            ' amount is prefilled in txtc1 and its Tag for the next entry.
            If lbltotalotros.Text + PagadoTot >= masmount Then
                Button1.PerformClick()
            Else
                Dim Inudm As Double = My_Formati(masmount - (lbltotalotros.Text + PagadoTot), decTot, 0)
                If Inudm > 0 Then
                    txtc1.Text = Inudm
                    txtc1.Tag = Inudm
                    lbltotalmonto.Text = Inudm
                End If
                cmbmedio.Focus()
            End If
        End If
    End Sub



    Private Sub cmbmoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoneda.SelectedIndexChanged
        If cmbmoneda.Focused = False Then Exit Sub          'fue un cambio desde codigo no actuamos
        CambiarMoneda()
    End Sub

    ''' <summary>
    ''' Converts the base-currency amount in txtc1.Tag to the chosen currency. The base currency
    ''' shows the amount unchanged, with rate 0 read-only. Any other currency divides by its stored
    ''' rate: Tag 50 at rate 10 gives 5.
    ''' </summary>
    Public Sub CambiarMoneda()
        Dim Ultomonto As Double = 0
        If IsNumeric(txtc1.Tag) Then Ultomonto = txtc1.Tag
        If cmbmoneda.Text = Mone.ToString Then
            txtc1.Text = Ultomonto
            txttasacambio.ReadOnly = True
            txttasacambio.Text = 0
        Else
            txttasacambio.Text = GetCambioTasaAqui(cmbmoneda.Text)
            txtc1.Text = Ultomonto / txttasacambio.Text
            txttasacambio.ReadOnly = False
        End If
        MoneyCalculate(txtc1.Text, txttasacambio.Text)
    End Sub

    ''' <summary>
    ''' Returns 0 for the base currency and for any text that matches none of the three currencies.
    ''' </summary>
    Public Function GetCambioTasaAqui(ByVal ltx As String) As Double
        If ltx = Mone.ToString Then
            GetCambioTasaAqui = 0
        ElseIf ltx = Mone1.ToString Then
            GetCambioTasaAqui = MaintasaA
        ElseIf ltx = Mone2.ToString Then
            GetCambioTasaAqui = Maintasab
        End If
    End Function

    ''' <summary>
    ''' Focus handlers below highlight a control while it has focus, and only when it is enabled.
    ''' </summary>
    Private Sub cmbcuenta1_LostFocus(sender As Object, e As EventArgs) Handles cmbcuenta1.LostFocus
        If cmbcuenta1.Enabled = True Then cmbcuenta1.BackColor = SystemColors.Window
    End Sub

    Private Sub cmbcuenta1_GotFocus(sender As Object, e As EventArgs) Handles cmbcuenta1.GotFocus
        If cmbcuenta1.Enabled = True Then cmbcuenta1.BackColor = Color.LemonChiffon
    End Sub


    Private Sub cmbmoneda_LostFocus(sender As Object, e As EventArgs) Handles cmbmoneda.LostFocus
        If cmbmoneda.Enabled = True Then cmbmoneda.BackColor = SystemColors.Window
    End Sub
    Private Sub cmbmoneda_GotFocus(sender As Object, e As EventArgs) Handles cmbmoneda.GotFocus
        If cmbmoneda.Enabled = True Then cmbmoneda.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtc1_LostFocus(sender As Object, e As EventArgs) Handles txtc1.LostFocus
        If txtc1.Enabled = True Then txtc1.BackColor = SystemColors.Window
    End Sub

    ''' <summary>
    ''' Selecting all text on focus makes typing replace the old amount.
    ''' </summary>
    Private Sub txtc1_GotFocus(sender As Object, e As EventArgs) Handles txtc1.GotFocus
        If txtc1.Text <> "" Then
            txtc1.SelectionStart = 0 : txtc1.SelectionLength = Len(txtc1.Text)
        End If
        If txtc1.Enabled = True Then txtc1.BackColor = Color.LemonChiffon
    End Sub


    Private Sub txttasacambio_LostFocus(sender As Object, e As EventArgs) Handles txttasacambio.LostFocus
        If txttasacambio.Enabled = True Then txttasacambio.BackColor = SystemColors.Window
    End Sub

    Private Sub txttasacambio_GotFocus(sender As Object, e As EventArgs) Handles txttasacambio.GotFocus
        If txttasacambio.Text <> "" Then
            txttasacambio.SelectionStart = 0 : txttasacambio.SelectionLength = Len(txttasacambio.Text)
        End If
        If txttasacambio.Enabled = True Then txttasacambio.BackColor = Color.LemonChiffon
    End Sub

    Private Sub cmbmedio_LostFocus(sender As Object, e As EventArgs) Handles cmbmedio.LostFocus
        If cmbmedio.Enabled = True Then cmbmedio.BackColor = SystemColors.Window
    End Sub
    Private Sub cmbmedio_GotFocus(sender As Object, e As EventArgs) Handles cmbmedio.GotFocus
        If cmbmedio.Enabled = True Then cmbmedio.BackColor = Color.LemonChiffon
    End Sub

    Private Sub date1_LostFocus(sender As Object, e As EventArgs) Handles date1.LostFocus
        If date1.Enabled = True Then date1.BackColor = SystemColors.Window
    End Sub
    Private Sub date1_GotFocus(sender As Object, e As EventArgs) Handles date1.GotFocus
        If date1.Enabled = True Then date1.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtref1_LostFocus(sender As Object, e As EventArgs) Handles txtref1.LostFocus
        If txtref1.Enabled = True Then txtref1.BackColor = SystemColors.Window
    End Sub
    Private Sub txtref1_GotFocus(sender As Object, e As EventArgs) Handles txtref1.GotFocus
        If txtref1.Text <> "" Then
            txtref1.SelectionStart = 0 : txtref1.SelectionLength = Len(txtref1.Text)
        End If
        ' Also refreshes the add button's state whenever the reference field gains focus.
        Istok()
        If txtref1.Enabled = True Then txtref1.BackColor = Color.LemonChiffon
    End Sub

    Private Sub cmbmedio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmedio.SelectedIndexChanged
    End Sub


End Class
