''' <summary>
''' Collects one or more credit or debit card payments toward an amount due and hands them back to
''' the payment form PagoCtrl. SerieAccionesLocales must be called first: it stores the amount due,
''' the sum already paid and the exchange rates, reloads earlier card rows from a delimited string
''' and prefills the remaining amount. Each entry is typed into txtc1 in a chosen currency and
''' converted to the base currency by Istok and MoneyCalcular. btnagree_Click then adds it to the
''' grid db1, and SumaTrans recomputes the base total and one total per currency. Button1_Click
''' validates the total and writes the rows back to PagoCtrl in the same "*" and "|" delimited
''' format that AddlaList reads. When the Vpos link is on, new entries stay "Por Aprobar", and rows
''' marked "Aprobado" cannot be edited or removed.
''' </summary>
Public Class tpay_cards
    Dim CerrarsiFalta As Short
    Dim masmount, PagadoTot As Double
    ''' <summary>
    ''' slrow is the grid row picked by hacer and used by the edit and remove handlers. Both
    ''' handlers disable their buttons afterwards, so a row must be picked again before either
    ''' button is used.
    ''' </summary>
    Dim slrow As Integer, AquienLlamo, TipoCard As Short
    Dim mefaltatanto As Double = 0
    ''' <summary>
    ''' SifuncVpos becomes True only when SerieAccionesLocales gets SienlaceVpos = 1 together with
    ''' ingresoEgreso = 0. It is cleared only by tlvpos_Click, and only while no card total exists.
    ''' </summary>
    Dim SifuncVpos As Boolean = False
    ''' <summary>
    ''' These are the exchange rates for Mone1 and Mone2, in base-currency units per foreign unit,
    ''' as cmbmoneda_SelectedIndexChanged divides by them. SerieAccionesLocales replaces both with
    ''' the rates it is passed.
    ''' </summary>
    Dim MaintasaA As Double = Vmone1
    Dim Maintasab As Double = Vmone2

    ''' <summary>
    ''' Load reads SifuncVpos, so its Vpos branch matches the caller's setting only when
    ''' SerieAccionesLocales has run before the form is first shown.
    ''' </summary>
    Private Sub Transdep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        cmbmoneda.Items.Clear()
        cmbmoneda.Items.Add(Mone.ToString)
        cmbmoneda.Items.Add(Mone1.ToString)
        cmbmoneda.Items.Add(Mone2.ToString)

        cmbmoneda.Text = Mone.ToString
        lblaprueba.Text = ""
        Label2.Text = "Total General " & Mone.ToString
        txtref.Enabled = True
        lblaprueba.Text = "Por Aprobar"
        cmbcards.Enabled = False
        'comprobar si vpos esta activado
        If SifuncVpos Then
            tlvpos.Enabled = True
            txtref.Enabled = False
            cmbcards.Enabled = False
            txtc1.Focus()
        Else
            txtref.Enabled = True
            cmbcards.Enabled = True
            cmbcards.Focus()
        End If
    End Sub
    Private Sub Transdep_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Debit (TipoCard 0) keeps the card combo fixed, so focus goes straight to the amount.
        If TipoCard = 0 Then
            txtc1.Focus()
        Else
            If SifuncVpos Then
                txtc1.Focus()
            Else
                cmbcards.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the form for one payment session and must run before any entry is made. For example,
    ''' masmount 100, reloaded rows totaling 40 and PagadoTot 30 give falta 30, which is prefilled
    ''' as the amount. A falta of zero or less leaves txtc1 as it was.
    ''' </summary>
    Friend Function SerieAccionesLocales(tipocardo As Short, ikey As Short, ilo As Short, monto As Double, yapagado As Double, datoslin As String, ingresoEgreso As Short, SienlaceVpos As Integer, ntasaa As Double, ntasab As Double) As Boolean
        TipoCard = tipocardo
        AquienLlamo = ikey
        CerrarsiFalta = ilo 'parcial = 0 / cerrar total = 1
        masmount = monto
        MaintasaA = ntasaa
        Maintasab = ntasab
        PagadoTot = yapagado
        ' AddlaList has to run before the remainder is computed, because it resets
        ' lbltotalTarjetas and rebuilds it from the reloaded rows.
        AddlaList(datoslin)
        cmbcards.Items.Clear()
        If TipoCard = 1 Then
            cmbcards.Items.Add("Visa")
            cmbcards.Items.Add("Master Card")
            cmbcards.Items.Add("American Express")
            cmbcards.Items.Add("Otra")
            cmbcards.Text = "Visa"
            cmbcards.Enabled = True
            cmbcards.Focus()
            If ikey = 0 Then 'cliente
                Me.Text = "T. Crédito - Cliente"
            ElseIf ikey = 1 Then
                Me.Text = "T. Crédito - Proveedor"
            End If
        Else
            cmbcards.Items.Add("Débito")
            cmbcards.Text = "Débito"
            cmbcards.Enabled = False
            txtc1.Focus()
            If ikey = 0 Then 'cliente
                Me.Text = "T. Débito - Cliente"
            ElseIf ikey = 1 Then
                Me.Text = "T. Debito - Proveedor"
            End If
        End If
        ' The link is only switched on here; leaving it off for other inputs keeps manual entry
        ' with references.
        If SienlaceVpos = 1 And ingresoEgreso = 0 Then
            SifuncVpos = True
            tlvpos.Enabled = True
        End If
        Dim chb1 As Boolean
        Dim falta As Double = My_Formati(masmount - (CDbl(lbltotalTarjetas.Text) + PagadoTot), decTot, 0)
        If falta > 0 Then
            txtc1.Text = falta
            lblelmontobs.Text = falta
        End If
        ' txtc1.Tag holds the amount in base currency. A later currency change converts from it.
        txtc1.Tag = txtc1.Text
        Return chb1
    End Function

    ''' <summary>
    ''' Rebuilds the grid's seven columns, then loads records separated by "|" with fields separated
    ''' by "*", in the order Button1_Click writes them. Column 1 is the base-currency amount, and
    ''' column 6 is the amount in the currency named in column 5.
    ''' </summary>
    Private Sub AddlaList(elclist As String)
        lbltotalTarjetas.Text = 0
        db1.Columns.Clear()
        db1.Rows.Clear()
        db1.Columns.Add(0, "Tipo")
        db1.Columns.Add(1, "Monto " & Mone.ToString)
        db1.Columns.Add(2, "Referencia")
        db1.Columns.Add(3, "Status")
        db1.Columns.Add(4, "Respuesta")
        db1.Columns.Add(5, "Moneda")
        db1.Columns.Add(6, "MontoMoneda")
        db1.Columns(3).Width = 65
        db1.Columns(4).Visible = False
        db1.Columns(6).Visible = False
        db1.Columns(5).Width = 50
        Try
            If elclist = "" Then
                Exit Sub
            End If
            Dim Talla As String() = Split(elclist, "|")
            Dim i As Integer
            ' The last element is skipped because each record ends with "|", which leaves an empty
            ' string after the final one.
            For i = LBound(Talla) To UBound(Talla) - 1
                ' The padding gives any record with two or more fields the seven elements read
                ' below, with the missing ones empty.
                Dim Temporal2 As String() = Split(Talla(i) & "*****", "*")
                db1.Rows.Add(Temporal2(0), Temporal2(1), _
                    Temporal2(2), Temporal2(3), _
                Temporal2(4), Temporal2(5), Temporal2(6))
            Next
            SumaTrans()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds the base amount column into lbltotalTarjetas and the currency-column amounts into one
    ''' label per currency. A row whose currency matches none of the three adds to the base total
    ''' only. With an empty grid it returns without touching the labels, so callers that empty the
    ''' grid zero the labels themselves.
    ''' </summary>
    Private Sub SumaTrans()
        If db1.RowCount = 0 Then Exit Sub
        Dim Trow As Integer
        Dim Suma0, Suma1, Suma2, Suma3 As Double
        For Trow = 0 To db1.Rows.Count - 1
            If IsNumeric(db1(1, Trow).Value) Then Suma0 = Suma0 + CDbl(db1(1, Trow).Value)
            If db1(5, Trow).Value = Mone.ToString Then Suma3 = Suma3 + CDbl(db1(6, Trow).Value)
            If db1(5, Trow).Value = Mone1.ToString Then Suma1 = Suma1 + CDbl(db1(6, Trow).Value)
            If db1(5, Trow).Value = Mone2.ToString Then Suma2 = Suma2 + CDbl(db1(6, Trow).Value)
        Next
        lbltotalTarjetas.Text = My_Formati(Suma0, decTot, 0)
        lblFull0.Text = My_Formati(Suma3, decTot, 0)
        lblFull1.Text = My_Formati(Suma1, decTot, 0)
        lblFull2.Text = My_Formati(Suma2, decTot, 0)
    End Sub
    ''' <summary>
    ''' Converts the typed amount into base currency in lblelmontobs and stores that value in
    ''' txtc1.Tag, so a later currency change starts from the base amount. Agree is enabled once the
    ''' amount is positive but is never disabled here.
    ''' </summary>
    Private Sub Istok()
        Dim nmonto As Double = 0
        If IsNumeric(txtc1.Text) Then nmonto = CDbl(txtc1.Text)
        MoneyCalcular(nmonto, cmbmoneda.Text)
        txtc1.Tag = lblelmontobs.Text
        If nmonto > 0 Then btnagree.Enabled = True
    End Sub

    ''' <summary>
    ''' Only Enter gets through. It moves focus to the currency combo, which in turn passes it to
    ''' the amount.
    ''' </summary>
    Private Sub cmbcards_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbcards.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
            Case Else
                e.KeyChar = ChrW(0)
        End Select
        If e.KeyChar = Chr(13) Then
            cmbmoneda.Focus()
        End If
    End Sub
    Private Sub cmbmoneda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbmoneda.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
            Case Else
                e.KeyChar = ChrW(0)
        End Select
        If e.KeyChar = Chr(13) Then
            txtc1.Focus()
        End If
    End Sub
    Private Sub cmbcards_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbcards.SelectedIndexChanged
        ' The Focused guard skips changes made by code, such as the reset in btnagree_Click.
        If cmbcards.Focused = False Then Exit Sub
        Istok()
    End Sub
    Private Sub btnremove_Click(sender As Object, e As EventArgs) Handles tlremove.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' With Vpos on, a row already marked "Aprobado" is locked.
        If db1(3, slrow).Value = "Aprobado" And SifuncVpos = True Then
            MsgBox("¡No puede eliminar un registro previamente Aprobado!", vbExclamation, "Imposible modificar registro")
            Exit Sub
        End If
        ' The single-row case zeroes the labels by hand because SumaTrans exits early on an empty
        ' grid.
        If db1.Rows.Count = 1 Then
            db1.Rows.Clear()
            lbltotalTarjetas.Text = 0
            lblFull0.Text = 0 : lblFull1.Text = 0 : lblFull2.Text = 0
        Else
            db1.Rows.RemoveAt(slrow)
            SumaTrans()
        End If
        tledit.Enabled = False
        tlremove.Enabled = False
    End Sub
    ''' <summary>
    ''' Moves the selected row back into the inputs and deletes it from the grid, so confirming with
    ''' btnagree adds it back as a new row. txtc1 gets the amount in the row's currency, while Tag
    ''' and lblelmontobs get the base amount.
    ''' </summary>
    Private Sub btnedit_Click(sender As Object, e As EventArgs) Handles tledit.Click
        If db1.Rows.Count = 0 Then Exit Sub
        If db1(3, slrow).Value = "Aprobado" And SifuncVpos = True Then
            MsgBox("¡No puede editar un registro previamente Aprobado!", vbExclamation, "Imposible modificar registro")
            Exit Sub
        End If
        cmbcards.Text = db1(0, slrow).Value
        txtref.Text = db1(2, slrow).Value
        txtc1.Text = CDbl(db1(6, slrow).Value)
        ' cmbmoneda is not focused at this point, so its SelectedIndexChanged handler does not
        ' reconvert the amount.
        cmbmoneda.Text = db1(5, slrow).Value
        txtc1.Tag = CDbl(db1(1, slrow).Value)
        lblelmontobs.Text = CDbl(db1(1, slrow).Value)
        If db1.Rows.Count = 1 Then
            db1.Rows.Clear()
            lbltotalTarjetas.Text = 0
            lblFull0.Text = 0 : lblFull1.Text = 0 : lblFull2.Text = 0
        Else
            db1.Rows.RemoveAt(slrow)
            SumaTrans()
        End If
        tledit.Enabled = False
        tlremove.Enabled = False
        txtc1.Focus()
        Istok()
    End Sub

    Private Sub hacer()
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index()
        tlremove.Enabled = True
        tledit.Enabled = True
    End Sub
    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        hacer()
    End Sub
    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If db1.Rows.Count = 0 Then Exit Sub
        tledit.Enabled = True
        ' The row comes from the Click that precedes the double-click, which sets slrow through
        ' hacer.
        tledit.PerformClick()
    End Sub

    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        hacer()
    End Sub
    ''' <summary>
    ''' When CerrarsiFalta is 1, a positive cards total plus PagadoTot must reach masmount. Less
    ''' is rejected here, and a cards total above masmount is rejected below. A zero total is
    ''' accepted and clears the card fields on the payment form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A negative total is clamped to zero before validation and before it is written back.
        If CDbl(lbltotalTarjetas.Text) <= 0 Then lbltotalTarjetas.Text = 0
        If CerrarsiFalta = 1 Then
            If CDbl(lbltotalTarjetas.Text) > 0 And (CDbl(lbltotalTarjetas.Text) + PagadoTot) < masmount Then
                MsgBox("El Valor total debe ser igual a " & My_Formati(masmount, decTot, 1), vbExclamation, "Valor inferior al Total")
                Exit Sub
            End If
        End If
        Dim chbool As Boolean = True
        ' Only a cards total above masmount with CerrarsiFalta = 1 fails. It never fails when
        ' AquienLlamo is 2 and masmount is 0.
        If AquienLlamo = 2 And masmount = 0 Then
            If CerrarsiFalta = 0 Then chbool = True
        Else
            If CerrarsiFalta = 0 Then
                chbool = True
            Else
                If CDbl(lbltotalTarjetas.Text) > masmount Then chbool = False
            End If
        End If
        If chbool = False Then
            MsgBox("El Valor total no puede ser Mayor a " & My_Formati(masmount, decTot, 1), vbExclamation, "Valor superior al total")
            Exit Sub
        Else
            Dim str1, str2 As String
            Dim Trow As Integer
            str1 = "" : str2 = ""
            ' str1 keeps every column of each row in AddlaList's format, so a later session can
            ' reload it. str2 is a short "amount type status/" summary stored in the Tag.
            For Trow = 0 To db1.RowCount - 1
                str1 = (str1 & (db1(0, Trow).Value & "*" & db1(1, Trow).Value & "*" & _
                                db1(2, Trow).Value & "*" & db1(3, Trow).Value & "*" & db1(4, Trow).Value & "*" & db1(5, Trow).Value & "*" & db1(6, Trow).Value & "|"))
                str2 = (str2 & (db1(1, Trow).Value & " " & db1(0, Trow).Value & " " & db1(3, Trow).Value & "/"))
            Next
            Dim lsinlaceVpos As Short = 0
            If SifuncVpos = True Then
                lsinlaceVpos = 1
            End If
            ' TipoCard 0 fills PagoCtrl's debit labels, and any other value fills the credit
            ' labels.
            If TipoCard = 0 Then
                PagoCtrl.lbltdebit.Tag = str2
                PagoCtrl.lbltdebit.Text = My_Formati(CDbl(lbltotalTarjetas.Text), decTot, 1)
                PagoCtrl.lbldet_tdebit.Text = str1
                PagoCtrl.lblsienlaceVpos.Text = lsinlaceVpos
                PagoCtrl.lbltdebit0.Text = My_Formati(CDbl(lblFull0.Text), decTot, 1)
                PagoCtrl.lbltdebit1.Text = My_Formati(CDbl(lblFull1.Text), decTot, 1)
                PagoCtrl.lbltdebit2.Text = My_Formati(CDbl(lblFull2.Text), decTot, 1)
            Else
                PagoCtrl.lbltcredit.Tag = str2
                PagoCtrl.lbltcredit.Text = My_Formati(CDbl(lbltotalTarjetas.Text), decTot, 1)
                PagoCtrl.lbldet_tcredit.Text = str1
                PagoCtrl.lblsienlaceVpos.Text = lsinlaceVpos
                PagoCtrl.lbltcredit0.Text = My_Formati(CDbl(lblFull0.Text), decTot, 1)
                PagoCtrl.lbltcredit1.Text = My_Formati(CDbl(lblFull1.Text), decTot, 1)
                PagoCtrl.lbltcredit2.Text = My_Formati(CDbl(lblFull2.Text), decTot, 1)
            End If
            Me.Close() : Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Adds the current entry as a grid row. With Vpos on, each new row is "Por Aprobar". Without
    ''' Vpos, a non-empty reference marks the row "Aprobado".
    ''' </summary>
    Private Sub btnagree_Click(sender As Object, e As EventArgs) Handles btnagree.Click
        Dim lfechaT As Date = eformatTime(Main.lblfecaja.Text)
        If Not IsNumeric(txtc1.Text) Then
            MsgBox("¡Valor o monto incorrecto!", vbExclamation, "Datos incompletos")
            Exit Sub
        End If
        If CDbl(txtc1.Text) <= 0 Then
            MsgBox("¡Total Monto incorrecto!", vbExclamation, "Valor incorrecto")
            txtc1.Focus()
        Else
            lblaprueba.Text = "Por Aprobar"
            If SifuncVpos = True Then
                txtref.Enabled = False
                lblaprueba.Text = "Por Aprobar"
            Else
                If txtref.Text = "" Then
                Else
                    lblaprueba.Text = "Aprobado"
                End If
            End If
            ' Row fields are: card type, base amount, reference, status, an empty response,
            ' currency, and amount in that currency.
            db1.Rows.Add(cmbcards.Text, My_Formati(CDbl(lblelmontobs.Text), decTot, 1), txtref.Text, lblaprueba.Text, "", cmbmoneda.Text, My_Formati(CDbl(txtc1.Text), decTot, 1))
            txtref.Text = ""
            ' Debit keeps "Débito" because its combo is disabled and cannot be re-chosen.
            If TipoCard = 1 Then cmbcards.Text = ""
            lblaprueba.Text = ""
            txtc1.Text = ""
            lblelmontobs.Text = 0
            ' The currency resets to the base one, so the remainder prefilled below is in base
            ' units.
            cmbmoneda.Text = Mone.ToString
            btnagree.Enabled = False
            SumaTrans()
            ' Example: masmount 100, PagadoTot 30 and rows totaling 50 give 80, which falls short,
            ' so 20 is prefilled. A 70 row instead reaches 100 and triggers Button1_Click.
            If (CDbl(lbltotalTarjetas.Text) + PagadoTot) >= masmount Then
                Button1.PerformClick()
            Else
                Dim dife As Double = My_Formati(masmount - (CDbl(lbltotalTarjetas.Text) + PagadoTot), decTot, 0)
                If dife > 0 Then
                    txtc1.Text = dife
                    txtc1.Tag = dife
                    lblelmontobs.Text = dife
                End If
                If TipoCard = 0 Then
                    txtc1.Focus()
                Else
                    cmbcards.Focus()
                End If
            End If
        End If
    End Sub
    Private Sub txtref_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtref.KeyPress
        Select Case e.KeyChar
            ' The reference accepts only digits, backspace, Enter, comma and period. Enter
            ' recomputes the amount and confirms when agree is enabled.
            Case "0" To "9", Chr(8), Chr(13), ",", "."
            Case Else
                e.KeyChar = ChrW(0)
        End Select
        If e.KeyChar = Chr(13) Then
            Istok()
            If btnagree.Enabled = True Then btnagree.PerformClick()
        End If
    End Sub
    Private Sub txtref_TextChanged(sender As Object, e As EventArgs) Handles txtref.TextChanged
        If txtref.Focused = False Then Exit Sub
        Istok()
    End Sub
    Private Sub txtmonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtc1.KeyPress
        ' A typed period or comma passes through Cambiadecimales before the filter below.
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "."
            Case Else
                e.KeyChar = ChrW(0)
        End Select
        If e.KeyChar = Chr(13) Then
            ' Enter moves on to the reference when it is editable, which is the non-Vpos case.
            ' Otherwise it confirms the entry.
            If txtref.Enabled Then
                txtref.Focus()
            Else
                If btnagree.Enabled = True Then
                    ' Moving focus off txtc1 first stops the text changes made inside
                    ' btnagree_Click from running Istok through txtmonto_TextChanged.
                    ToolStrip1.Focus()
                    btnagree.PerformClick()
                End If
            End If
        End If
    End Sub
    Private Sub txtmonto_TextChanged(sender As Object, e As EventArgs) Handles txtc1.TextChanged
        If txtc1.Focused = False Then Exit Sub
        Istok()
    End Sub
    ''' <summary>
    ''' This handler and txtc1_GotFocus both handle txtc1.GotFocus. This one also recalculates the
    ''' base amount.
    ''' </summary>
    Private Sub txtmonto_GotFocus(sender As Object, e As EventArgs) Handles txtc1.GotFocus
        If Not txtc1.Text = "" Then
            txtc1.SelectionStart = 0
            txtc1.SelectionLength = Len(txtc1.Text)
        End If
        Istok()
    End Sub
    Private Sub tlvpos_Click(sender As Object, e As EventArgs) Handles tlvpos.Click
        If Not SifuncVpos = True Then Exit Sub
        Dim resp As Short = MsgBox("¿Confirme que desea Desactivar la función Vpos para este proceso?", vbQuestion + vbYesNo, "Desactivar función Vpos para este proceso")
        ' 7 is the vbNo answer, which leaves Vpos on.
        If resp = 7 Then Exit Sub
        ' Once card rows exist, the mode can no longer change, so rows recorded under Vpos keep
        ' their status rules.
        If CDbl(lbltotalTarjetas.Text) > 0 Then
            MsgBox("¡No puede desactivar esta función si ya tiene un total de Tarjetas!", vbExclamation, "Ya existen cobros en tarjetas")
            Exit Sub
        End If
        SifuncVpos = False
        tlvpos.Enabled = False
        txtref.Enabled = True
        cmbcards.Enabled = True
        MsgBox("¡Desactivado el enlace de cobro a la plataforma Vpos!", vbInformation, "Enlace Vpos desactivado")
    End Sub

    ''' <summary>
    ''' Converts from the base amount stored in txtc1.Tag. For example, Tag 100 with a rate of 4
    ''' shows 25 in the foreign currency, and lblelmontobs is then recomputed. The Focused guard
    ''' skips changes made by code, such as those in btnedit_Click.
    ''' </summary>
    Private Sub cmbmoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoneda.SelectedIndexChanged
        If cmbmoneda.Focused = False Then Exit Sub
        Dim nmonto As Double = 0
        If IsNumeric(txtc1.Tag) Then nmonto = txtc1.Tag
        If cmbmoneda.Text = Mone.ToString Then
            txtc1.Text = nmonto
        Else
            txtc1.Text = nmonto / GetCambioTasaAqui(cmbmoneda.Text)
        End If
        MoneyCalcular(txtc1.Text, cmbmoneda.Text)
    End Sub
    Sub MoneyCalcular(nmonto As Double, ntasa As String)
        ' The base-currency equivalent is shown with decTot decimals.
        lblelmontobs.Text = My_Formati(PriceInDifMoneyUPS(nmonto, GetCambioTasaAqui(ntasa)), decTot, 1)
    End Sub
    Private Sub cmbcards_LostFocus(sender As Object, e As EventArgs) Handles cmbcards.LostFocus
        ' The focus handlers from here on repaint only enabled controls, highlighting the focused
        ' one.
        If cmbcards.Enabled Then cmbcards.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub cmbcards_GotFocus(sender As Object, e As EventArgs) Handles cmbcards.GotFocus
        If cmbcards.Enabled Then cmbcards.BackColor = Color.LemonChiffon
    End Sub
    Private Sub cmbmoneda_LostFocus(sender As Object, e As EventArgs) Handles cmbmoneda.LostFocus
        If cmbmoneda.Enabled Then cmbmoneda.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub cmbmoneda_GotFocus(sender As Object, e As EventArgs) Handles cmbmoneda.GotFocus
        If cmbmoneda.Enabled Then cmbmoneda.BackColor = Color.LemonChiffon
    End Sub
    Private Sub txtc1_LostFocus(sender As Object, e As EventArgs) Handles txtc1.LostFocus
        If txtc1.Enabled Then txtc1.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub txtc1_GotFocus(sender As Object, e As EventArgs) Handles txtc1.GotFocus
        If Not txtc1.Text = "" Then
            txtc1.SelectionStart = 0
            txtc1.SelectionLength = Len(txtc1.Text)
        End If
        If txtc1.Enabled Then txtc1.BackColor = Color.LemonChiffon
    End Sub
    Private Sub txtref_LostFocus(sender As Object, e As EventArgs) Handles txtref.LostFocus
        If txtref.Enabled Then txtref.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Private Sub txtref_GotFocus(sender As Object, e As EventArgs) Handles txtref.GotFocus
        If Not txtref.Text = "" Then
            txtref.SelectionStart = 0
            txtref.SelectionLength = Len(txtref.Text)
        End If
        Istok()
        If txtref.Enabled Then txtref.BackColor = Color.LemonChiffon
    End Sub
    ''' <summary>
    ''' Maps a currency name to its rate: 0 for the base currency and for any name outside the
    ''' three, otherwise MaintasaA or Maintasab. The 0 never reaches the division in
    ''' cmbmoneda_SelectedIndexChanged, because the base currency takes the other branch there.
    ''' </summary>
    Function GetCambioTasaAqui(ltx As String) As Double
        Dim gete As Double
        If ltx = Mone.ToString Then
            gete = 0
        ElseIf ltx = Mone1.ToString Then
            gete = MaintasaA
        ElseIf ltx = Mone2.ToString Then
            gete = Maintasab
        End If
        Return gete
    End Function
End Class
