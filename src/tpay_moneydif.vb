'Otras Monedas - Especiales
Public Class tpay_moneydif
	''' <summary>
	''' When this is 1, Button1 rejects a total that falls short of the amount due and, in most
	''' cases, one that exceeds it; when it is 0 both checks are skipped.
	''' </summary>
	Dim CerrarsiFalta As Short
	''' <summary>
	''' masmount is the amount due and PagadoTot is the amount already paid elsewhere; what is still
	''' owed is masmount minus (grid total + PagadoTot).
	''' </summary>
	Dim masmount As Double
	Dim PagadoTot As Double
	''' <summary>
	''' Row index taken from the grid's current row by hacer; edit and remove act on this row, and
	''' it changes only on a click or key-up in the grid.
	''' </summary>
	Dim slrow As Integer
	''' <summary>
	''' 0 and 1 choose the window caption; 2 together with a zero amount due lets Button1 skip its
	''' over-amount check.
	''' </summary>
	Dim AquienLlamo As Short
	''' <summary>
	''' When above zero, the currency combo is locked to this currency after loading and again after
	''' each line is added.
	''' </summary>
	Dim nmonechan As Short
	''' <summary>
	''' SerieAcciLocalDepTrans must run before the form is shown, because it sets nmonechan and the
	''' pending amount in txtc1.Tag that cambiavalores converts here.
	''' </summary>
	Private Sub Transdep_Load(sender As Object, e As EventArgs) Handles Me.Load
		Label17.BackColor = MyColorDordaBex
		Label3.Text = (Mone.ToString)
		Label35.Text = ("Total por cambio " & Mone.ToString)
		Label2.Text = ("Total Especial " & Mone.ToString)

		listarMonedaLocales() 'data para tipo de moneda
		cmbmoneda.Focus()
		cmbmoneda.Text = Mone.ToString
		Istok()
		If nmonechan > 0 Then
			cmbmoneda.Enabled = False
			cmbmoneda.Text = DevMonedaSTR(nmonechan)
			cambiavalores()
			txtc1.Focus()
		End If
	End Sub
	Private Sub Transdep_Shown(sender As Object, e As EventArgs) Handles Me.Shown
		cmbmoneda.Focus()
	End Sub

	''' <summary>
	''' The caller's entry point: it stores the limits, reloads earlier lines from datoslin, then
	''' prefills the pending amount. Example: monto 100, reloaded lines total 30, yapagado 20 gives
	''' dddd = 50 in txtc1 and lbltotalalcambio; a remainder of zero or less leaves txtc1 untouched.
	''' The function always returns Nothing, which is False.
	''' </summary>
	Friend Function SerieAcciLocalDepTrans(ikey As Short, ilo As Short, monto As Double, yapagado As Double, datoslin As String, nmonefija As Short) As Boolean
		AquienLlamo = ikey
		CerrarsiFalta = ilo
		masmount = monto
		PagadoTot = yapagado
		nmonechan = nmonefija
		AddlaList(datoslin)
		If ikey = 0 Then
			Text = "Especiales - Cliente"
		ElseIf ikey = 1 Then
			Text = "Especiales - Proveedor"
		End If

		SerieAcciLocalDepTrans = Nothing
		Dim dddd As Double = My_Formati(masmount - (CDbl(lbltotalotros.Text) + PagadoTot), decTot, 0)
		If dddd > 0 Then
			txtc1.Text = dddd
			lbltotalalcambio.Text = dddd
		End If
		' The Tag keeps the pending amount in the main currency, and cambiavalores divides it by
		' the exchange rate whenever the currency changes.
		txtc1.Tag = txtc1.Text
	End Function

	''' <summary>
	''' Rows are separated by "|" and fields by "*" (currency, amount, rate, final), the same format
	''' Button1 writes. The loop stops at UBound - 1 because each row ends in "|", which leaves an
	''' empty last piece. Example: "X*10*5*50|" gives one row. A piece with fewer than four fields
	''' throws, and the Catch exits before SumaTrans runs.
	''' </summary>
	Private Sub AddlaList(elclist As String)
		' The total is reset first so that an empty list still leaves a numeric 0 for the CDbl in
		' SerieAcciLocalDepTrans.
		lbltotalotros.Text = 0
		db1.Columns.Clear()
		db1.Rows.Clear()
		db1.Columns.Add(0, "Moneda")
		db1.Columns.Add(1, "Monto")
		db1.Columns.Add(2, "Cambio")
		db1.Columns.Add(3, "Final")
		Dim gg As String
		Dim ggs As String()
		Try
			If elclist = "" Then Exit Sub
			gg = elclist
			ggs = Split(gg, "|")
			For iia = LBound(ggs) To UBound(ggs) - 1
				Dim aa = Split(ggs(iia), "*")
				db1.Rows.Add(aa(0), aa(1), aa(2), aa(3))
			Next
			SumaTrans()
		Catch ss As Exception
			Exit Sub
		End Try
	End Sub

	''' <summary>
	''' Adds column 3 (the converted final value) into lbltotalotros, and adds the column 1 amounts
	''' per currency into lblFull1 and lblFull2. A non-numeric final value is skipped. On an empty
	''' grid the method exits without touching the labels, so callers that clear the grid set
	''' lbltotalotros to 0 themselves.
	''' </summary>
	Private Sub SumaTrans()
		Dim iii As Integer
		Dim ImpoFiNal As Double
		Dim Mone1F As Double
		Dim Mone2F As Double
		If db1.RowCount = 0 Then Exit Sub
		For iii = 0 To db1.Rows.Count - 1
			If IsNumeric(db1.Item(3, iii).Value) Then ImpoFiNal += CDbl(db1.Item(3, iii).Value)
			If db1.Item(0, iii).Value = Mone1.ToString Then Mone1F += CDbl(db1.Item(1, iii).Value)
			If db1.Item(0, iii).Value = Mone2.ToString Then Mone2F += CDbl(db1.Item(1, iii).Value)
		Next
		lbltotalotros.Text = My_Formati(ImpoFiNal, decTot, 1)
		lblFull1.Text = My_Formati(Mone1F, decTot, 1)
		lblFull2.Text = My_Formati(Mone2F, decTot, 1)
	End Sub

	''' <summary>
	''' Converted total = amount × rate; for example 20 × 2.5 = 50. A non-numeric rate is reset to 0
	''' so the CDbl calls succeed. btnagree is enabled only when a currency is chosen and the
	''' converted total is above 0. The main currency gets rate 0 from cambiavalores, so it never
	''' enables the button.
	''' </summary>
	Private Sub Istok() 'Verifica si hay data en los txt para poder agregar
		Dim elerror As Short
		Dim cromp As Double = 0
		If IsNumeric(txtc1.Text) Then cromp = CDbl(txtc1.Text)
		If Not IsNumeric(txttasacambio.Text) Then txttasacambio.Text = 0
		If cmbmoneda.Text = "" Then elerror += 1
		lbltotalalcambio.Text = My_Formati(cromp * CDbl(txttasacambio.Text), decTot, 1)
		If CDbl(lbltotalalcambio.Text) <= 0 Then elerror += 1
		If elerror = 0 Then btnagree.Enabled = True Else btnagree.Enabled = False
	End Sub

	''' <summary>
	''' Every key except Enter is cleared, so the combo can only be changed by selection; Enter
	''' moves focus to the amount.
	''' </summary>
	Private Sub cmbmonedas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbmoneda.KeyPress
		Select Case e.KeyChar
			Case ChrW(13)
			Case Else
				e.KeyChar = ""
		End Select
		If e.KeyChar = ChrW(13) Then txtc1.Focus()
	End Sub

	Private Sub cmbmonedas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoneda.SelectedIndexChanged
		' Without this guard, the code that sets cmbmoneda.Text (in Load and btnagree) would
		' trigger a recalculation here as well.
		If Not cmbmoneda.Focused Then Exit Sub
		cambiavalores()
	End Sub

	''' <summary>
	''' Example: Tag 50 with Vmone1 = 2.5 gives txtc1 = 20. Choosing the main currency restores 50
	''' and sets the rate to 0.
	''' </summary>
	Public Sub cambiavalores()
		Dim ValorTemp As Double
		If IsNumeric(txtc1.Tag) Then ValorTemp = CDbl(txtc1.Tag)
		If Not IsNumeric(txttasacambio.Text) Then txttasacambio.Text = 0 'Asignar Valor al ejecutar
		If cmbmoneda.Text = Mone.ToString Then
			txtc1.Text = ValorTemp
			txttasacambio.Text = 0
		Else
			If cmbmoneda.Text = Mone1.ToString Then
				txttasacambio.Text = Vmone1
			ElseIf cmbmoneda.Text = Mone2.ToString Then
				txttasacambio.Text = Vmone2
			End If
			txtc1.Text = ValorTemp / CDbl(txttasacambio.Text)
		End If
		Istok()
	End Sub

	Private Sub btnremove_Click(sender As Object, e As EventArgs) Handles btnremove.Click
		If db1.Rows.Count = 0 Then Exit Sub
		' A single row is cleared by hand with the total set to 0, because SumaTrans does nothing
		' on an empty grid.
		If db1.Rows.Count = 1 Then
			db1.Rows.Clear()
			lbltotalotros.Text = 0
		Else
			db1.Rows.RemoveAt(slrow)
			SumaTrans()
		End If
		btnedit.Enabled = False
		btnremove.Enabled = False
	End Sub

	''' <summary>
	''' Copies the selected row back into the inputs and removes it from the grid, so pressing agree
	''' again re-adds it with any changes.
	''' </summary>
	Private Sub btnedit_Click(sender As Object, e As EventArgs) Handles btnedit.Click
		If db1.Rows.Count = 0 Then Exit Sub
		cmbmoneda.Text = db1.Item(0, slrow).Value
		txtc1.Text = CDbl(db1.Item(1, slrow).Value)
		txttasacambio.Text = CDbl(db1.Item(2, slrow).Value)
		lbltotalalcambio.Text = db1.Item(3, slrow).Value

		If db1.Rows.Count = 1 Then
			db1.Rows.Clear()
			lbltotalotros.Text = 0
		Else
			db1.Rows.RemoveAt(slrow)
			SumaTrans()
		End If
		btnedit.Enabled = False
		btnremove.Enabled = False
		txtc1.Focus()
		Istok()
	End Sub

	Private Sub hacer()
		If db1.Rows.Count = 0 Then Exit Sub
		slrow = db1.CurrentRow.Index
		btnremove.Enabled = True
		btnedit.Enabled = True
	End Sub

	Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
		hacer()
	End Sub

	Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
		If db1.Rows.Count = 0 Then Exit Sub
		btnedit.Enabled = True
		' Edit is enabled first because PerformClick does nothing on a disabled button.
		btnedit.PerformClick()
	End Sub

	Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
		hacer()
	End Sub

	''' <summary>
	''' After validation, the lines are written back to PagoCtrl. dat uses the "*"/"|" format that
	''' AddlaList reads, so the caller can pass it back in to restore the lines; Cards holds "amount
	''' currency final/" entries.
	''' </summary>
	Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
		If CDbl(lbltotalotros.Text) <= 0 Then lbltotalotros.Text = 0
		If CerrarsiFalta = 1 Then
			' Shortfall is only checked when some lines exist; an empty list passes. The check
			' compares this dialog's total plus the amount paid elsewhere against the amount due.
			If CDbl(lbltotalotros.Text) > 0 And (CDbl(lbltotalotros.Text) + PagadoTot) < masmount Then
				MsgBox("El Valor total debe ser igual a " & My_Formati(masmount, decTot, 1), MsgBoxStyle.Exclamation, "Valor inferior al Total")
				Exit Sub
			End If
		End If

		' The over-amount check applies only when CerrarsiFalta is 1, unless AquienLlamo is 2 and
		' masmount is 0. Example: masmount 100, total 120, CerrarsiFalta 1 gives a rejection.
		Dim elosvalido As Boolean = True
		If AquienLlamo = 2 And masmount = 0 Then
			If CerrarsiFalta = 0 Then elosvalido = True
		Else
			If CerrarsiFalta = 0 Then
				elosvalido = True 'si es monto extra y no va a cerrarse da paso libre
			Else
				If CDbl(lbltotalotros.Text) > masmount Then elosvalido = False
			End If
		End If
		If Not elosvalido Then
			MsgBox("El Valor total no puede ser Mayor a " & My_Formati(masmount, decTot, 1), MsgBoxStyle.Exclamation, "Valor superior al total")
			Exit Sub
		End If

		Dim dat As String = ""
		Dim Cards As String = ""
		For ii As Integer = 0 To db1.RowCount - 1
			dat &= db1.Item(0, ii).Value & "*" & db1.Item(1, ii).Value & "*" & db1.Item(2, ii).Value & "*" & db1.Item(3, ii).Value & "|"
			Cards &= db1.Item(1, ii).Value & " " & db1.Item(0, ii).Value & " " & db1.Item(3, ii).Value & "/"
		Next
		PagoCtrl.lblespecial.Tag = Cards
		PagoCtrl.lblespecial.Text = My_Formati(CDbl(lbltotalotros.Text), decTot, 1)
		PagoCtrl.lbldet_especial.Text = dat
		PagoCtrl.lblespecial1.Text = My_Formati(CDbl(lblFull1.Text), decTot, 1)
		PagoCtrl.lblespecial2.Text = My_Formati(CDbl(lblFull2.Text), decTot, 1)
		Close()
		Dispose()
	End Sub

	''' <summary>
	''' Adds a line in a non-main currency. When the lines plus PagadoTot cover masmount, the dialog
	''' finishes through Button1; otherwise the remainder is prefilled. Example: masmount 100,
	''' PagadoTot 0, line final 60 puts 40 into txtc1 and its Tag.
	''' </summary>
	Private Sub btnagree_Click(sender As Object, e As EventArgs) Handles btnagree.Click
		Dim elfecast As Date = eformatTime(Main.lblfecaja.Text)
		If IsNumeric(txtc1.Text) Then
			If cmbmoneda.Text = Mone.ToString Then
				MsgBox("¡No puede usar la Moneda (" & Mone.ToString & ") por ser esta la moneda Principal", MsgBoxStyle.Exclamation, "Moneda inválida")
				Exit Sub
			End If
			If Not IsNumeric(txttasacambio.Text) Then
				MsgBox("Debe especificar el valor de la tasa de Cambio correspondiente", MsgBoxStyle.Exclamation, "Datos incompletos")
				Exit Sub
			End If

			If CDbl(lbltotalalcambio.Text) <= 0 Then
				MsgBox("¡Ningun monto o valor definido!", MsgBoxStyle.Exclamation, "No hay Datos")
				Exit Sub
			End If
			db1.Rows.Add(cmbmoneda.Text, My_Formati(CDbl(txtc1.Text), decTot, 1), My_Formati(CDbl(txttasacambio.Text), decTot, 1), My_Formati(CDbl(lbltotalalcambio.Text), decTot, 1))
			txtc1.Text = ""
			lbltotalalcambio.Text = 0
			btnagree.Enabled = False
			SumaTrans()

			If (CDbl(lbltotalotros.Text) + PagadoTot) >= masmount Then
				Button1.PerformClick()
			Else
				Dim dddd As Double = My_Formati(masmount - (CDbl(lbltotalotros.Text) + PagadoTot), decTot, 0)
				If dddd > 0 Then
					txtc1.Text = dddd
					txtc1.Tag = dddd
					lbltotalalcambio.Text = dddd
				End If
				' Switching to the main currency first resets the rate to 0 and the amount to the
				' new Tag, before any switch to the fixed currency converts it.
				cmbmoneda.Text = Mone.ToString
				cambiavalores()
				If nmonechan > 0 Then
					cmbmoneda.Text = DevMonedaSTR(nmonechan)
					cambiavalores()
					txtc1.Focus()
				Else
					cmbmoneda.Focus()
				End If
			End If
		End If
	End Sub

	Private Sub txtmonedaextranj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtc1.KeyPress
		' Both separators pass through Cambiadecimales. Only digits, Backspace, Enter and
		' separators are kept. Enter moves to the rate when it is editable, and otherwise adds the
		' line.
		If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
		Select Case e.KeyChar
			Case ChrW(Keys.Back), ChrW(13), ".", ","
			Case "0" To "9"
			Case Else
				e.KeyChar = ""
		End Select
		If e.KeyChar = ChrW(13) Then
			If Not txttasacambio.ReadOnly Then txttasacambio.Focus() Else If btnagree.Enabled Then btnagree.PerformClick()
		End If
	End Sub

	Private Sub txtmonedaextranj_TextChanged(sender As Object, e As EventArgs) Handles txtc1.TextChanged
		' The Focused guard ignores text set by code and reacts only to typing.
		If Not txtc1.Focused Then Exit Sub
		Istok()
	End Sub

	''' <summary>
	''' A second GotFocus handler also exists for txtc1; both select the text, and this one
	''' refreshes the agree button.
	''' </summary>
	Private Sub txtmonedaextranj_GotFocus(sender As Object, e As EventArgs) Handles txtc1.GotFocus
		If txtc1.Text <> "" Then txtc1.SelectionStart = 0 : txtc1.SelectionLength = Len(txtc1.Text)
		Istok()
	End Sub

	Private Sub txttasacambio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttasacambio.KeyPress
		If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
		Select Case e.KeyChar
			Case ChrW(Keys.Back), ChrW(13), ".", ","
			Case "0" To "9"
			Case Else
				e.KeyChar = ""
		End Select
		If e.KeyChar = ChrW(13) Then
			' Enter adds the line only when Istok has enabled agree.
			If btnagree.Enabled Then btnagree.PerformClick()
		End If
	End Sub

	Private Sub txttasacambio_TextChanged(sender As Object, e As EventArgs) Handles txttasacambio.TextChanged
		If Not txttasacambio.Focused Then Exit Sub
		Istok()
	End Sub

	Public Sub listarMonedaLocales()
		cmbmoneda.Items.Clear()
		' The main currency is always listed first; the other two are listed only when their text
		' is not empty.
		cmbmoneda.Items.Add(Mone.ToString): If Mone1.ToString <> "" Then cmbmoneda.Items.Add(Mone1.ToString)
		If Mone2.ToString <> "" Then cmbmoneda.Items.Add(Mone2.ToString)
	End Sub

	Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
		If Not txttasacambio.ReadOnly Then Exit Sub
		If cmbmoneda.Text = "" Then Exit Sub

		' HRespA is cleared before Seguro runs, so only a true value set during this call unlocks
		' the rate.
		HRespA = False : Seguro(103, "Cambiar valor de Tasa de cambio " & cmbmoneda.Text)
		If HRespA Then
			txttasacambio.ReadOnly = False : txttasacambio.Focus()
		End If
	End Sub

	Private Sub cmbmoneda_LostFocus(sender As Object, e As EventArgs) Handles cmbmoneda.LostFocus
		' The highlight is applied only while enabled, so the locked combo keeps its disabled
		' look.
		If cmbmoneda.Enabled Then cmbmoneda.BackColor = SystemColors.Window
	End Sub

	Private Sub cmbmoneda_GotFocus(sender As Object, e As EventArgs) Handles cmbmoneda.GotFocus
		If cmbmoneda.Enabled Then cmbmoneda.BackColor = Color.LemonChiffon
	End Sub

	Private Sub txtc1_LostFocus(sender As Object, e As EventArgs) Handles txtc1.LostFocus
		If txtc1.Enabled Then txtc1.BackColor = SystemColors.Window
	End Sub

	Private Sub txtc1_GotFocus(sender As Object, e As EventArgs) Handles txtc1.GotFocus
		If txtc1.Text <> "" Then txtc1.SelectionStart = 0 : txtc1.SelectionLength = Len(txtc1.Text)
		If txtc1.Enabled Then txtc1.BackColor = Color.LemonChiffon
	End Sub

	Private Sub txttasacambio_LostFocus(sender As Object, e As EventArgs) Handles txttasacambio.LostFocus
		If txttasacambio.Enabled Then txttasacambio.BackColor = SystemColors.Window
	End Sub

	Private Sub txttasacambio_GotFocus(sender As Object, e As EventArgs) Handles txttasacambio.GotFocus
		If txttasacambio.Text <> "" Then txttasacambio.SelectionStart = 0 : txttasacambio.SelectionLength = Len(txttasacambio.Text)
		Istok()
		If txttasacambio.Enabled Then txttasacambio.BackColor = Color.LemonChiffon
	End Sub

End Class
