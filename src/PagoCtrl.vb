''' <summary>
''' Collects a payment split across several payment methods and then applies the total to the ledger
''' chosen by the text of LBLTIPO: property debt with its receipts, property debt alone, owner
''' credit balance, contract installments, a pending expense, or an employee loan or repayment. Each
''' method button calls InformarPago, which opens a modal dialog. SumaPagos then rebuilds lblpagado,
''' the method caption lblpgo and its numeric Tag from the eight per-method amount labels.
''' BtnOK_Click reads those labels, writes the database through CrearVarios and records a movement
''' with PagonListo. If the chosen branch succeeds, it saves transfer, cheque and special-currency
''' details and the per-method protocol, then closes the form.
''' </summary>
Public Class PagoCtrl
    Dim sipalivvoscobro As Boolean = False
    ''' <summary>
    ''' Shared lookup object. DevMedioPagoSTR turns a method number into its display name for button
    ''' captions and lblpgo. DevMedioPagpINT turns lblpgo's text back into the value stored in its
    ''' Tag.
    ''' </summary>
    Dim listados As New Prod_listados
    ''' <summary>
    ''' Cancel path: closes and disposes the form without writing anything.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Confirms the payment. One branch is chosen by LBLTIPO. Each branch sets the locals declared
    ''' below, and the common block after the branches reads them. If a branch's main update fails,
    ''' the form still closes but nothing after the branch is saved.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Sign passed to Add_TransBanking and ADD_OtherMoneyReport. It is "+" for money coming in
        ' and "-" for expense and loan payouts.
        Dim MntoFac As String = "+"
        Dim Concept As String = ""
        ' Holds the number returned by AumentarNumbers("b"c). It is later stored on installments,
        ' passed to ADD_TransCheque and used as the protocol file number.
        Dim LaDifePago2 As Integer = 0
        Dim TipoDocProtocolo As String = ""
        ' Passed to ADD_TransCheque. It is 1 in the income branches and 2 in the expense and loan
        ' branches.
        Dim Movimientores As Integer = 1
        Dim GuardarProtocolo As Boolean = False
        ' Passed to MakePagoProtocolsNew as its first argument. Only the expense branch changes
        ' it, to 1.
        Dim indexlbi As Short = 0
        ' Nothing is recorded unless the summed payment is positive. CDbl throws if the label text
        ' is not numeric.
        If CDbl(lblpagado.Text) <= 0.0 Then Exit Sub
        Dim MedioPago As Short = 0
        ' Joins the Tags of the debit, credit, cheque and other-payment labels with spaces,
        ' leaving two empty slots. The result goes into the movement description and, with
        ' apostrophes removed, into the printed receipt.
        Dim DetallePagar As String = lbltdebit.Tag & " " & lbltcredit.Tag & " " & "" & " " & "" & " " & lblcheque.Tag & " " & lblotros.Tag
        ' Set to True only after a branch's main database write succeeds. It gates every save
        ' after the branches.
        Dim siprocesempi As Boolean = False
        If LBLTIPO.Text = "INGRESO" Then
            ' A partial payment is refused when the scope covers several documents. It is allowed
            ' only for a single document.
            If CDbl(lblpagado.Text) < CDbl(lblfinal.Text) And lblambito.Text = "Varios Documentos" Then
                MsgBox("¡No puede hacer pagos inferiores al total deuda cuando hay varios recibos!", vbExclamation, "Pago Inferior al total Deuda")
                Exit Sub
            End If
            Dim otradiferencia As Double = 0.0
            Dim tbpg As Double = CDbl(lblpagado.Text)
            ' Overpayment handling. Example: final 100 and paid 130 give a difference of 30.
            ' Answering Yes applies 100 to the debt and later credits 30 to the owner's balance.
            ' Answering No leaves without writing anything.
            If tbpg > CDbl(lblfinal.Text) Then
                otradiferencia = tbpg - CDbl(lblfinal.Text)
                MsgBox("¡El pago es mayor que la deuda!", vbExclamation, "Pagos y Cobros")
                Dim ven2 As Integer = MsgBox("¿Desea dejar la diferencia de " & My_Formati(otradiferencia, decTot, 1) & " " & Mone.ToString & " como Saldo a favor al Propietario?", vbQuestion + vbYesNo, "Diferencia de Pago")
                If ven2 = vbNo Then
                    otradiferencia = 0.0
                    Exit Sub
                Else
                    tbpg = CDbl(lblfinal.Text)
                End If
            End If
            Dim hjbn As Integer = 0
            ' Lowers the property debt by the applied amount, rounded to decTot decimals. The
            ' comma is replaced by a dot so the SQL literal parses, for example 1234,5 becomes
            ' 1234.5. Everything that follows runs only if this update succeeds.
            If CrearVarios("Update inmuebles Set ideuda=ideuda-" & Replace(Math.Round(tbpg, decTot), ",", ".") & ",iultimopag=" & Replace(Math.Round(tbpg, decTot), ",", ".") & ",ifechpag='" & Main.lblfecaja.Text & "' where idinm=" & Val(lbllocalid.Text) & ";", 0) Then
                LaDifePago2 = AumentarNumbers("b"c) 'crear codigo rapi de pagos
                ' lblcodigoclass holds receipt ids separated by "~". The loop stops at UBound-1,
                ' so the final element is skipped. Example: "12~15~" splits into "12", "15" and
                ' "", giving hjbn = 1 and a loop over indexes 0 and 1. A value of hjbn above 0
                ' therefore means more than one receipt.
                Dim VergeneralInm() As String = Split(lblcodigoclass.Text, "~")
                hjbn = UBound(VergeneralInm) - 1
                'aplicar deuda cada recibo pendiente
                Dim bbll As Integer
                Dim somerecibo As Integer = 0
                For bbll = LBound(VergeneralInm) To hjbn
                    ' Entries that are empty or non-numeric evaluate to 0 and are skipped.
                    If Val(VergeneralInm(bbll)) > 0.0 Then
                        ' A partial amount is added to the receipt's paid total, and only a
                        ' single-document payment can reach this point. Otherwise the receipt is
                        ' marked fully paid by copying its total.
                        If tbpg < CDbl(lblfinal.Text) Then
                            If Not CrearVarios("update recibofinal set frtotpagado=frtotpagado+" & Replace(Math.Round(tbpg, decTot), ",", ".") & ",frdatepag='" & Today.Date & "' where frid=" & Val(VergeneralInm(bbll)) & ";", 0) Then
                                somerecibo = somerecibo + 1
                            End If
                        Else
                            'aqui el rcibo es pagado por completo
                            If Not CrearVarios("update recibofinal set frtotpagado=frtotal,frdatepag='" & Today.Date & "' where frid=" & Val(VergeneralInm(bbll)) & ";", 0) Then
                                somerecibo = somerecibo + 1
                            End If
                        End If
                    End If
                Next
                ' Failed receipt updates are only counted and reported. The steps below still run.
                If somerecibo > 0 Then MsgBox("¡Error al registrar " & somerecibo & " Pagos de Recibos!", vbExclamation, "Error de Pago")
                If otradiferencia > 0.0 Then
                    ' Credits the surplus accepted above to the owner's balance ("+").
                    If Not Saldo_Propietarios(Inmuebles.txtidprop.Text, otradiferencia, "+"c, 1) Then
                        MsgBox("¡No se pudo Vincular el Saldo a Favor!", vbExclamation, "Imposible registrar " & Mone.ToString & " " & My_Formati(otradiferencia, decTot, 1))
                    End If
                End If
                'ver si hay saldo a favor del propietario se descuenta porque ya se deduce en el pago ----
                If CDbl(lblsaldofav.Text) > 0.0 Then
                    If Not Saldo_Propietarios(Inmuebles.txtidprop.Text, CDbl(lblsaldofav.Text), "-"c, 1) Then MsgBox("¡No se pudo Descontar el Saldo a Favor!", vbExclamation, "Imposible registrar")
                End If
                'guardar tambien movimiento
                Dim Conse As String = "Pago sobre Recibo # " & txtndoc.Text
                Dim movrecnum As Integer = 0
                Dim NumDoc As Integer = 0
                Dim cliente2 As Integer = Val(Inmuebles.txtidprop.Text)
                Dim Localinm As Integer = Val(lbllocalid.Text)
                If IsNumeric(txtndoc.Text) Then NumDoc = Val(txtndoc.Text)
                Dim inmeble1 As String = Val(lblcodigoclass.Text)
                ' When there are several receipts, the description lists the document text instead
                ' of naming one receipt.
                If hjbn > 0 Then
                    'si es cobro sobre varios recibos no salir inmueble especifico
                    Conse = "Pago sobre varios Recibos (" & txtndoc.Text & ")"
                    inmeble1 = ""
                End If

                'protocolo
                PagonListo(Main.lblfecaja.Text, IdCjtoActual, Localinm, cliente2, movrecnum, NumDoc, CDbl(lblpagado.Text), 0.0, Val(lblpgo.Tag), lblpgo.Text & " " & DetallePagar, Conse)
                MsgBox("¡Pago Registrado correctamente!", MsgBoxStyle.Information, "Pagos realizados")
                'pasar al historial del propietario actual

                MntoFac = "+"
                ' Builds the concept shared by the banking, cheque and special-currency saves,
                ' using only the first 7 characters of the owner name.
                Concept = " Cobro Recibo (" & Val(txtndoc.Text) & ") Propietario: " & Inmuebles.txtrifprop.Text & "-" & Microsoft.VisualBasic.Left(Inmuebles.txtnombreprop.Text, 7) & "..."
                Movimientores = 1
                siprocesempi = True

                'caja propiadades
                TipoDocProtocolo = "PAG"
                GuardarProtocolo = True
                ' Prints a receipt only when the checkbox is ticked. The text is tab-separated in
                ' this order: heading, id, name, tax id, document, initial debt, date, final,
                ' paid, and method with details.
                If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("INGRESO por Pago de Recibo(s) " & vbTab & lbllocalid.Text & vbTab & Inmuebles.txtnombreprop.Text & vbTab & Inmuebles.txtrifprop.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
                ' Reloads the property record so the form shows the reduced debt.
                Inmuebles.FindInmuebles(CInt(lbllocalid.Text)) 'recargar las fichas
            End If
        ElseIf LBLTIPO.Text = "INGRESO DEUDA" Then
            Dim otradiferencia As Double = 0.0
            Dim tbpg As Double = CDbl(lblpagado.Text)
            If tbpg > CDbl(lblfinal.Text) Then
                otradiferencia = tbpg - CDbl(lblfinal.Text)
                MsgBox("¡El pago es mayor que la deuda!", vbExclamation, "Pagos y Cobros")
                Dim ven2 As Integer = MsgBox("¿Desea dejar la diferencia de " & My_Formati(otradiferencia, decTot, 1) & " " & Mone.ToString & " como Saldo a favor al Propietario?", vbQuestion + vbYesNo, "Diferencia de Pago")
                If ven2 = vbNo Then
                    otradiferencia = 0.0
                    Exit Sub
                Else
                    tbpg = CDbl(lblfinal.Text)
                End If
            End If
            If CrearVarios("Update inmuebles Set ideuda=ideuda-" & Replace(Math.Round(tbpg, decTot), ",", ".") & ",iultimopag=" & Replace(Math.Round(tbpg, decTot), ",", ".") & ",ifechpag='" & Main.lblfecaja.Text & "' where idinm=" & Val(lbllocalid.Text) & ";", 0) Then
                If otradiferencia > 0.0 Then
                    If Not Saldo_Propietarios(Inmuebles.txtidprop.Text, otradiferencia, "+"c, 1) Then MsgBox("¡No se pudo Vincular el Saldo a Favor!", vbExclamation, "Imposible registrar " & Mone.ToString & " " & My_Formati(otradiferencia, decTot, 1))
                End If
                'ver si hay saldo a favor del propietario se descuenta porque ya se deduce en el pago ----
                If CDbl(lblsaldofav.Text) > 0.0 Then
                    If Not Saldo_Propietarios(Inmuebles.txtidprop.Text, CDbl(lblsaldofav.Text), "-"c, 1) Then MsgBox("¡No se pudo Descontar el Saldo a Favor!", vbExclamation, "Imposible registrar")
                End If
                Dim Conse As String = "Pago DEUDA Específica inmueble"
                Dim movrecnum As Integer = 2
                ' Unlike the INGRESO branch, the counter is taken only after the debt and balance
                ' updates.
                LaDifePago2 = AumentarNumbers("b"c) 'crear codigo rapi de pagos
                PagonListo(Main.lblfecaja.Text, IdCjtoActual, Val(lbllocalid.Text), Val(Inmuebles.txtidprop.Text), movrecnum, 0, CDbl(lblpagado.Text), 0.0, Val(lblpgo.Tag), lblpgo.Text & " " & DetallePagar, Conse)
                MntoFac = "+"
                Concept = " Pago Deuda (" & Val(txtndoc.Text) & ") Propietario: " & Inmuebles.txtrifprop.Text & "-" & Microsoft.VisualBasic.Left(Inmuebles.txtnombreprop.Text, 7) & "..."
                Movimientores = 1
                siprocesempi = True

                'caja propiadades
                TipoDocProtocolo = "PAG"
                GuardarProtocolo = True
                If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("INGRESO por Pago de Deuda(s) " & vbTab & lbllocalid.Text & vbTab & Inmuebles.txtnombreprop.Text & vbTab & Inmuebles.txtrifprop.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
                Inmuebles.FindInmuebles(CInt(lbllocalid.Text)) 'recargar las fichas
            End If
        ElseIf LBLTIPO.Text = "INGRESO SALDO PROPIETARIO" Then
            ' In this branch lbllocalid holds the owner id. It is credited directly, and
            ' PagonListo receives it as the client with local id 0 and movement type 3.
            If Saldo_Propietarios(lbllocalid.Text, CDbl(lblpagado.Text), "+"c, 1) Then

                Dim Conse As String = "Aumento de Saldo a Favor Propietario"
                Dim movrecnum As Integer = 3
                LaDifePago2 = AumentarNumbers("b"c) 'crear codigo rapi de pagos
                PagonListo(Main.lblfecaja.Text, IdCjtoActual, 0, Val(lbllocalid.Text), movrecnum, 0, CDbl(lblpagado.Text), 0.0, Val(lblpgo.Tag), lblpgo.Text & " " & DetallePagar, Conse)
                MsgBox("¡Aumento de Saldo a Favor de Propietario, Registrado correctamente!", MsgBoxStyle.Information, "Pagos realizados")
                MntoFac = "+"
                Concept = " Pago Adelantado (Aumento de Saldo a Favor) Propietarios: " & Propietarios.txtrif.Text & "-" & Microsoft.VisualBasic.Left(Propietarios.txtnombre.Text, 7) & "..."
                Movimientores = 1
                siprocesempi = True

                'caja propiadades
                TipoDocProtocolo = "PAG"
                GuardarProtocolo = True
                If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("INGRESO Por Pago Adelantado (Aumento de Saldo a Favor)" & vbTab & lbllocalid.Text & vbTab & Propietarios.txtnombre.Text & vbTab & Propietarios.txtrif.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
                ' Reloads the owner record to show the new balance.
                Propietarios.FindPropiertarios(lbllocalid.Text, 0)

            End If
        ElseIf LBLTIPO.Text = "INGRESO ESPACIOS" Then
            Dim tbpg As Double = CDbl(lblpagado.Text)
            If tbpg < CDbl(lblfinal.Text) And lblambito.Text = "Varios Documentos" Then
                MsgBox("¡No puede hacer pagos inferiores al total deuda cuando hay varios recibos!", vbExclamation, "Pago Inferior al total Deuda")
                Exit Sub
            End If
            If tbpg > CDbl(lblfinal.Text) Then
                MsgBox("¡El pago es mayor que la deuda!", vbExclamation, "Pagos y Cobros")
                Exit Sub
            End If

            'ver si el inmueble especifico es multiple (Completo o ESpecial)
            Dim indexcuotas As Integer = 0
            ' Installment numbers use the same "~" list and trailing-element skip as the receipts
            ' above.
            Dim vergeneralInm() As String = Split(lblcodigoclass.Text, "~")
            indexcuotas = (UBound(vergeneralInm)) - 1
            Dim bbll As Integer
            Dim somerecibo As Integer = 0
            ' The counter is taken before the loop because each updated installment stores it in
            ' hdetallepag.
            LaDifePago2 = AumentarNumbers("b"c) 'crear codigo rapi de pagos

            For bbll = LBound(vergeneralInm) To indexcuotas
                If Val(vergeneralInm(bbll)) > 0.0 Then
                    If tbpg < CDbl(lblfinal.Text) Then
                        ' Installment rows are matched by contract (lbllocalid) and installment
                        ' number. A partial amount is added, while a full payment copies hmonto
                        ' into hpagado.
                        If Not CrearVarios("update hcuotas set hpagado=hpagado+" & Replace(Math.Round(tbpg, decTot), ",", ".") & ",hfechapag='" & Main.lblfecaja.Text & "',hdetallepag='" & LaDifePago2 & "',hformapag=" & Val(lblpgo.Tag) & " where hcontrato=" & Val(lbllocalid.Text) & " and hcuota=" & Val(vergeneralInm(bbll)) & ";", 0) Then
                            somerecibo = somerecibo + 1
                        End If
                    Else
                        'aqui el recibo es pagado por completo
                        If Not CrearVarios("update hcuotas set hpagado=hmonto,hfechapag='" & Main.lblfecaja.Text & "',hdetallepag='" & LaDifePago2 & "',hformapag=" & Val(lblpgo.Tag) & " where hcontrato=" & Val(lbllocalid.Text) & " and hcuota=" & Val(vergeneralInm(bbll)) & ";", 0) Then
                            somerecibo = somerecibo + 1
                        End If
                    End If
                End If
            Next
            ' On any failed installment update the counter is stepped back with DisminuirNumbers.
            ' The handler then exits, so no movement, receipt or protocol is saved.
            If somerecibo > 0 Then
                MsgBox("¡Error al registrar " & somerecibo & " Pagos de Recibos!", vbExclamation, "Error de Pago")
                LaDifePago2 = DisminuirNumbers("b"c)
                Exit Sub
            End If

            'pasar pagos a la tabla de movimientos
            Dim Conse As String = "Pago sobre Cuotas # " & txtndoc.Text
            Dim movrecnum As Integer = 0
            Dim NumDoc As Integer = 0
            Dim cliente2 As Integer = Val(lbllocalid.Text)
            If IsNumeric(txtndoc.Text) Then NumDoc = Val(txtndoc.Text)
            Dim inmeble1 As String = Val(lblcodigoclass.Text)
            ' With several installments the movement is type 1 and the description lists the
            ' document text.
            If indexcuotas > 0 Then
                'si es cobro sobre varias cuotas no salir inmueble especifico
                Conse = "Pago sobre varias Cuotas (" & txtndoc.Text & ")"
                movrecnum = 1
                inmeble1 = ""
            End If
            ' The contract id is passed in the local-id position, with client 0.
            PagonListo(Main.lblfecaja.Text, IdCjtoActual, cliente2, 0, movrecnum, NumDoc, CDbl(lblpagado.Text), 0.0, Val(lblpgo.Tag), lblpgo.Text & " " & DetallePagar, Conse)
            MsgBox("¡Pago de Cuota Registrado correctamente!", MsgBoxStyle.Information, "Pagos realizados")
            MntoFac = "+"
            Concept = " Cobro Cuota (" & Val(txtndoc.Text) & ") Inquilino: " & ContratosAct.lblrifinquilino.Text & "-" & Microsoft.VisualBasic.Left(ContratosAct.lblnameinquilino.Text, 7) & "..."
            Movimientores = 1
            siprocesempi = True

            'caja propiadades
            TipoDocProtocolo = "PAG"
            GuardarProtocolo = True
            If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("INGRESO por Pago de Cuota(s) " & vbTab & lbllocalid.Text & vbTab & ContratosAct.lblnameinquilino.Text & vbTab & ContratosAct.lblrifinquilino.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
            ' Reloads the contract record to show the updated installments.
            ContratosAct.FindContratos(CInt(lbllocalid.Text)) 'recargar las fichas
        ElseIf LBLTIPO.Text = "EGRESO POR PAGO GASTO" Then
            'Verificar punto de partida
            If CDbl(lblpagado.Text) > CDbl(lblfinal.Text) Then
                MsgBox("¡El pago no puede ser mayor que la deuda!", vbExclamation, "Pagos y Cobros")
                Exit Sub
            End If
            'aplicar aumento lista de gastos
            Dim AbonoProcesado As Boolean = False
            ' Adds the paid amount to the expense's paid total, matched by reference. The
            ' reference is escaped with MySqlHelper.EscapeString. This amount is not rounded to
            ' decTot, unlike the other branches.
            If CrearVarios("UPDATE listagastos SET gpagado=gpagado + " & Replace(CDbl(lblpagado.Text), ",", ".") & " WHERE gref='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtndoc.Text) & "';", 0) Then
                AbonoProcesado = True
            Else
                AbonoProcesado = False
            End If
            If AbonoProcesado Then
                MsgBox("¡Pago procesado satisfactoriamente!", vbInformation, "Pago de Gastos")

                ' Outgoing money: sign "-", movement kind 2, protocol type "SAL", and protocol
                ' mode 1.
                MntoFac = "-"
                Concept = " Pago de Gasto Pendiente Doc # (" & txtndoc.Text & ") " & gastos.txtprov.Text & " " & gastos.txtrifprov.Text
                Movimientores = 2
                siprocesempi = True

                TipoDocProtocolo = "SAL"
                GuardarProtocolo = True
                indexlbi = 1
                ' Reloads the expense so its new paid total is shown.
                gastos.FindgastoL(txtndoc.Text)
                If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("PAGO DE GASTO # " & txtndoc.Text & vbTab & lbllocalid.Text & vbTab & gastos.txtprov.Text & vbTab & gastos.txtrifprov.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
            Else
                MsgBox("Imposible realizar esta acción", vbExclamation, "Error al pagar")
            End If
        ElseIf LBLTIPO.Text = "PRESTAMO A EMPLEADO" Then
            'vamos a actualizar en la ficha del empleado
            If CrearVarios("Update employes Set emdeudaactual = emdeudaactual + " & Replace(Math.Round(CDbl(lblpagado.Text), decTot), ",", ".") & ", emfechafalta ='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtemite.Text) & "' where emrif ='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(empleados.txtrif.Text) & "';", 0) Then
                MsgBox("¡Deuda aumentada Satisfactoriamente!", MsgBoxStyle.Information, "Vales y Prestamos")
                MntoFac = "-"
                Concept = " Prestamo a Empleado " & empleados.txtrif.Text & "-" & Microsoft.VisualBasic.Left(empleados.txtnombre.Text, 7) & "..."
                Movimientores = 2
                siprocesempi = True
                ' Reloads the employee record to show the new debt.
                empleados.FindEmploy(empleados.txtrif.Text)
                If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("Prestamo o Vale a Empleado " & vbTab & lbllocalid.Text & vbTab & empleados.txtnombre.Text & vbTab & empleados.txtrif.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
            End If

        ElseIf LBLTIPO.Text = "ABONO A DEUDA EMPLEADO" Then
            ' A repayment may not exceed the employee's current debt.
            If CDbl(lblpagado.Text) > CDbl(lblfinal.Text) Then
                MsgBox("¡El pago no puede ser mayor que la deuda!", vbExclamation, "Pagos y Cobros")
                Exit Sub
            End If
            ' Lowers the employee's debt by the rounded paid amount, matched by the escaped tax
            ' id.
            If CrearVarios("Update employes Set emdeudaactual = emdeudaactual - " & Replace(Math.Round(CDbl(lblpagado.Text), decTot), ",", ".") & " where emrif ='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(empleados.txtrif.Text) & "';", 0) Then
                MsgBox("¡Pago o Abono Registrado Satisfactoriamente!", MsgBoxStyle.Information, "Abono a Vales y Prestamos")
                MntoFac = "+"
                Concept = " Abono a deuda Empleado " & empleados.txtrif.Text & "-" & Microsoft.VisualBasic.Left(empleados.txtnombre.Text, 7) & "..."
                Movimientores = 1
                siprocesempi = True
                empleados.FindEmploy(empleados.txtrif.Text)
                If chkrecibo.CheckState = CheckState.Checked Then RecibosTodos("Abono a deuda Empleado " & vbTab & lbllocalid.Text & vbTab & empleados.txtnombre.Text & vbTab & empleados.txtrif.Text & vbTab & txtndoc.Text & vbTab & txtdeudainicia.Text & vbTab & txtfecha.Text & vbTab & lblfinal.Text & vbTab & lblpagado.Text & vbTab & lblpgo.Text & " (" & Replace(DetallePagar, "'", "") & ")")
            End If
        End If
        'fin de asignarPago
        'salvar proto con otros pagos
        If siprocesempi Then
            'vamos a salvar los otros pagos
            If lbldet_otrospagos.Text.Length > 5 And CDbl(lblotros.Text) > 0.0 Then
                Add_TransBanking(lbldet_otrospagos.Text, MntoFac, Concept)
            End If
            If lbldet_cheques.Text.Length > 5 And CDbl(lblcheque.Text) > 0.0 Then
                ADD_TransCheque(lbldet_cheques.Text, Movimientores, Concept, LaDifePago2, Main.lblfecaja.Text)
            End If
            If lbldet_especial.Text.Length > 5 And CDbl(lblespecial.Text) > 0.0 Then
                ADD_OtherMoneyReport(lbldet_especial.Text, MntoFac, CDbl(lblespecial.Text), Concept)
            End If
            ' GuardarProtocolo is set only by the property, owner, installment and expense
            ' branches.
            If GuardarProtocolo Then
                MakePagoProtocolsNew(indexlbi, LaDifePago2, TipoDocProtocolo)
            End If
        End If
        ' The form closes here whether or not the chosen branch managed to write.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Prepares the form. Button captions and profile-based enabling come first. The amount and
    ''' detail fields are then cleared, and the other-currency totals are computed last, after
    ''' lblpagado has been reset.
    ''' </summary>
    Private Sub PagoCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LBLTIPO.BackColor = MyColorDordaBex
        lblpgo.BackColor = MyColorDordaBex
        Label14.BackColor = MyColorDordaBex
        RellenarBotonesText()
        Label7.Text = Mone1.ToString
        Label11.Text = Mone1.ToString
        Label37.Text = Mone2.ToString
        Label12.Text = Mone2.ToString
        'fechas correctas
        txtemite.Text = Main.lblfecaja.Text
        ' Gives lblpagado a numeric value straight away. ClearPagos then formats it with decTot
        ' decimals.
        lblpagado.Text = 0
        ' The payment profile is read from lblpagoperfil, so that label must be filled before the
        ' form loads.
        CargarProfilePagos(lblpagoperfil.Text)
        ClearPagos()
        ClearParemtros()

        ' Without a second currency, the paid and final labels are widened to 468 (7.8 * 60).
        If Not PvpEnOtraMOneda Then
            lblpagado.Width = 7.8 * 60 ' 468
            lblfinal.Width = 7.8 * 60 '468
        End If
        InformaCambioOtrasMonedas()
    End Sub

    ''' <summary>
    ''' Sets each method button's caption from listados. The leading "&amp;" gives an Alt-key
    ''' mnemonic. Numbers 1 to 8 follow the same method order that SumaPagos and
    ''' MakePagoProtocolsNew use.
    ''' </summary>
    Sub RellenarBotonesText()
        btncash.Text = "&" & listados.DevMedioPagoSTR(1)
        btndebit.Text = "&" & listados.DevMedioPagoSTR(2)
        btnvisa.Text = "&" & listados.DevMedioPagoSTR(3)
        btnothers.Text = "&" & listados.DevMedioPagoSTR(4)
        btnespecial.Text = "&" & listados.DevMedioPagoSTR(5)
        btncheque.Text = "&" & listados.DevMedioPagoSTR(6)
        btnsaldo.Text = "&" & listados.DevMedioPagoSTR(7)
        btnrettax.Text = "&" & listados.DevMedioPagoSTR(8)
    End Sub
    ''' <summary>
    ''' Enables each method button only when its profile parameter is non-zero. The parameter
    ''' numbers (1, 2, 3, 7, 8, 9, 10, 12) are a different numbering from the caption numbers.
    ''' </summary>
    Sub CargarProfilePagos(Elperfil As String)
        btncash.Enabled = (DevuelveParametroCobroyPago(1, Elperfil) <> 0)
        btndebit.Enabled = (DevuelveParametroCobroyPago(2, Elperfil) <> 0)
        btnvisa.Enabled = (DevuelveParametroCobroyPago(3, Elperfil) <> 0)
        btnsaldo.Enabled = (DevuelveParametroCobroyPago(7, Elperfil) <> 0)
        btncheque.Enabled = (DevuelveParametroCobroyPago(8, Elperfil) <> 0)
        btnothers.Enabled = (DevuelveParametroCobroyPago(9, Elperfil) <> 0)
        btnrettax.Enabled = (DevuelveParametroCobroyPago(10, Elperfil) <> 0)
        btnespecial.Enabled = (DevuelveParametroCobroyPago(12, Elperfil) <> 0)
    End Sub
    ''' <summary>
    ''' Puts focus on the cash button once the form is visible, which also applies its blue
    ''' highlight.
    ''' </summary>
    Private Sub PagoCtrl_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        btncash.Focus()
    End Sub

    ''' <summary>
    ''' The codes passed to InformarPago (0, 1, 2, 6, 7, 8, 9, 11) are that method's own numbering,
    ''' not the listados numbers.
    ''' </summary>
    Private Sub btncash_Click(sender As Object, e As EventArgs) Handles btncash.Click
        InformarPago(0)
    End Sub

    Private Sub btndebit_Click(sender As Object, e As EventArgs) Handles btndebit.Click
        InformarPago(1)
    End Sub

    Private Sub btnvisa_Click(sender As Object, e As EventArgs) Handles btnvisa.Click
        InformarPago(2)
    End Sub

    ''' <summary>
    ''' The credit-balance dialog opens only when the available balance in lblafavor is numeric and
    ''' non-zero.
    ''' </summary>
    Private Sub btnsaldo_Click(sender As Object, e As EventArgs) Handles btnsaldo.Click
        If Not IsNumeric(lblafavor.Text) Then Exit Sub
        If CDbl(lblafavor.Text) = 0.0 Then Exit Sub
        InformarPago(6)
    End Sub

    Private Sub btncheque_Click(sender As Object, e As EventArgs) Handles btncheque.Click
        InformarPago(7)
    End Sub

    Private Sub btnothers_Click(sender As Object, e As EventArgs) Handles btnothers.Click
        InformarPago(8)
    End Sub

    Private Sub btnrettax_Click(sender As Object, e As EventArgs) Handles btnrettax.Click
        InformarPago(9)
    End Sub

    Private Sub btnespecial_Click(sender As Object, e As EventArgs) Handles btnespecial.Click
        InformarPago(11)
    End Sub

    '----------------------
    Private Sub btncash_GotFocus(sender As Object, e As EventArgs) Handles btncash.GotFocus
        btncash.ForeColor = Color.Blue
    End Sub

    Private Sub btndebit_GotFocus(sender As Object, e As EventArgs) Handles btndebit.GotFocus
        btndebit.ForeColor = Color.Blue
    End Sub

    Private Sub btnvisa_GotFocus(sender As Object, e As EventArgs) Handles btnvisa.GotFocus
        btnvisa.ForeColor = Color.Blue
    End Sub

    Private Sub btnsaldo_GotFocus(sender As Object, e As EventArgs) Handles btnsaldo.GotFocus
        btnsaldo.ForeColor = Color.Blue
    End Sub

    Private Sub btncheque_GotFocus(sender As Object, e As EventArgs) Handles btncheque.GotFocus
        btncheque.ForeColor = Color.Blue
    End Sub

    Private Sub btnothers_GotFocus(sender As Object, e As EventArgs) Handles btnothers.GotFocus
        btnothers.ForeColor = Color.Blue
    End Sub

    Private Sub btnrettax_GotFocus(sender As Object, e As EventArgs) Handles btnrettax.GotFocus
        btnrettax.ForeColor = Color.Blue
    End Sub

    Private Sub btnespecial_GotFocus(sender As Object, e As EventArgs) Handles btnespecial.GotFocus
        btnespecial.ForeColor = Color.Blue
    End Sub

    '------------------
    Private Sub btncash_LostFocus(sender As Object, e As EventArgs) Handles btncash.LostFocus
        btncash.ForeColor = Color.DimGray
    End Sub

    Private Sub btndebit_LostFocus(sender As Object, e As EventArgs) Handles btndebit.LostFocus
        btndebit.ForeColor = Color.DimGray
    End Sub

    Private Sub btnvisa_LostFocus(sender As Object, e As EventArgs) Handles btnvisa.LostFocus
        btnvisa.ForeColor = Color.DimGray
    End Sub

    Private Sub btnsaldo_LostFocus(sender As Object, e As EventArgs) Handles btnsaldo.LostFocus
        btnsaldo.ForeColor = Color.DimGray
    End Sub

    Private Sub btncheque_LostFocus(sender As Object, e As EventArgs) Handles btncheque.LostFocus
        btncheque.ForeColor = Color.DimGray
    End Sub

    Private Sub btnothers_LostFocus(sender As Object, e As EventArgs) Handles btnothers.LostFocus
        btnothers.ForeColor = Color.DimGray
    End Sub

    Private Sub btnrettax_LostFocus(sender As Object, e As EventArgs) Handles btnrettax.LostFocus
        btnrettax.ForeColor = Color.DimGray
    End Sub

    Private Sub btnespecial_LostFocus(sender As Object, e As EventArgs) Handles btnespecial.LostFocus
        btnespecial.ForeColor = Color.DimGray
    End Sub

    '---------------------
    Private Sub InformarPago(ilo As Short)
        'ilo = tipo
        If ilo = 0 Then
            '---------------------------------------------------------
            'efectivo
            '---------------------------------------------------------
            checkpaid.GetInfoPaid(ilo, 1, False, "", CDbl(lblcash.Text), listados.DevMedioPagoSTR(1)) 'efectivo
            checkpaid.ShowDialog()
            '---------------------------------------------------------
        ElseIf ilo = 1 Then
            '---------------------------------------------------------
            tpay_cards.SerieAccionesLocales(0, 1, 0, CDbl(lblfinal.Text), CDbl(lblpagado.Text), lbldet_tdebit.Text, Val(lblentraosale.Text), Val(lblsienlaceVpos.Text), Vmone1, Vmone2)
            tpay_cards.ShowDialog()
        ElseIf ilo = 2 Then
            '---------------------------------------------------------
            tpay_cards.SerieAccionesLocales(1, 1, 0, CDbl(lblfinal.Text), CDbl(lblpagado.Text), lbldet_tcredit.Text, Val(lblentraosale.Text), Val(lblsienlaceVpos.Text), Vmone1, Vmone2)
            tpay_cards.ShowDialog()
        ElseIf ilo = 6 Then
            '---------------------------------------------------------
            'saldo a favor
            '---------------------------------------------------------
            checkpaid.GetInfoPaid(ilo, 1, False, CStr(lblsaldofav.Tag), CDbl(lblsaldofav.Text), listados.DevMedioPagoSTR(7)) 'credit note
            checkpaid.ShowDialog()
        ElseIf ilo = 7 Then
            '---------------------------------------------------------
            'chequeos
            '---------------------------------------------------------
            lblpgo.Text = listados.DevMedioPagoSTR(6)
            tpay_cheque.SerieAccionesLocales(2, 0, CDbl(lblfinal.Text), CDbl(lblpagado.Text), lbldet_cheques.Text)
            tpay_cheque.ShowDialog()
        ElseIf ilo = 8 Then
            '---------------------------------------------------------
            'transs
            '---------------------------------------------------------
            lblpgo.Text = listados.DevMedioPagoSTR(4)
            ' The transfer dialog also receives this form's name and the operation type text.
            tpay_others.SerieAcciLocalDepTrans(Me.Name, 0, CDbl(lblfinal.Text), CDbl(lblpagado.Text), lbldet_otrospagos.Text, LBLTIPO.Text, Vmone1, Vmone2)
            tpay_others.ShowDialog()
        ElseIf ilo = 9 Then
            '---------------------------------------------------------
            'reteniciones
            '---------------------------------------------------------
            checkpaid.GetInfoPaid(ilo, 1, False, CStr(lblreteniva.Tag), CDbl(lblreteniva.Text), listados.DevMedioPagoSTR(8)) 'ret ica
            checkpaid.ShowDialog()
        ElseIf ilo = 11 Then
            lblpgo.Text = listados.DevMedioPagoSTR(5)
            tpay_moneydif.SerieAcciLocalDepTrans(2, 0, CDbl(lblfinal.Text), CDbl(lblpagado.Text), lbldet_especial.Text, 0)
            tpay_moneydif.ShowDialog()
        End If
        SumaPagos()

    End Sub
    ''' <summary>
    ''' Derives the method caption, its numeric Tag and the paid total. The eight method labels are
    ''' checked in a fixed order. With exactly one positive method, lblpgo takes that method's name.
    ''' Zero methods gives name 20 shown in red, and more than one gives name 10. Example: cash 50
    ''' and cheque 30 count 2, so name 10 is used and lblpagado becomes 80.
    ''' </summary>
    Sub SumaPagos()
        lblpgo.BackColor = Color.Gray
        Dim cantpagos As Integer = 0
        If CDbl(lblcash.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(1)
            cantpagos += 1
        End If
        If CDbl(lbltdebit.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(2)
            cantpagos += 1
        End If
        If CDbl(lbltcredit.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(3)
            cantpagos += 1
        End If
        If CDbl(lblotros.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(4)
            cantpagos += 1
        End If
        If CDbl(lblespecial.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(5)
            cantpagos += 1
        End If
        If CDbl(lblcheque.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(6)
            cantpagos += 1
        End If
        If CDbl(lblsaldofav.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(7)
            cantpagos += 1
        End If
        If CDbl(lblreteniva.Text) > 0.0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(8)
            cantpagos += 1
        End If
        If cantpagos = 0 Then
            lblpgo.Text = listados.DevMedioPagoSTR(20)
            lblpgo.BackColor = Color.Red
        ElseIf cantpagos > 1 Then
            lblpgo.Text = listados.DevMedioPagoSTR(10)
        End If
        ' BtnOK_Click later reads this Tag with Val and passes it as the method code to
        ' PagonListo.
        lblpgo.Tag = listados.DevMedioPagpINT(lblpgo.Text)
        ' The total includes all eight method amounts. The split labels that ClearPagos also
        ' zeroes, such as lbltdebit0 or lblotr1, are not included.
        Dim sumta As Double = (CDbl(lblcash.Text) + CDbl(lbltdebit.Text) + CDbl(lbltcredit.Text) + CDbl(lblsaldofav.Text) + CDbl(lblcheque.Text) + CDbl(lblotros.Text) + CDbl(lblreteniva.Text) + CDbl(lblespecial.Text))
        lblpagado.Text = My_Formati((sumta), decTot, 1)
        ' Keeps the other-currency figures in step with the new paid total.
        InformaCambioOtrasMonedas()
    End Sub

    ''' <summary>
    ''' Resets every amount label to zero formatted with decTot, including the per-card and
    ''' per-transfer split labels. The four other-currency labels are set to 0 and are later blanked
    ''' or refilled by InformaCambioOtrasMonedas.
    ''' </summary>
    Sub ClearPagos()
        lblcash.Text = My_Formati(0.0, decTot, 1)
        lbltdebit.Text = My_Formati(0.0, decTot, 1)
        lbltcredit.Text = My_Formati(0.0, decTot, 1)
        lblsaldofav.Text = My_Formati(0.0, decTot, 1)
        lblcheque.Text = My_Formati(0.0, decTot, 1)
        lblotros.Text = My_Formati(0.0, decTot, 1)
        lblreteniva.Text = My_Formati(0.0, decTot, 1)
        lblespecial.Text = My_Formati(0.0, decTot, 1)
        lblespecial1.Text = My_Formati(0.0, decTot, 1)
        lblespecial2.Text = My_Formati(0.0, decTot, 1)
        lbltdebit0.Text = My_Formati(0.0, decTot, 1)
        lbltdebit1.Text = My_Formati(0.0, decTot, 1)
        lbltdebit2.Text = My_Formati(0.0, decTot, 1)
        lbltcredit0.Text = My_Formati(0.0, decTot, 1)
        lbltcredit1.Text = My_Formati(0.0, decTot, 1)
        lbltcredit2.Text = My_Formati(0.0, decTot, 1)
        lblotr0.Text = My_Formati(0.0, decTot, 1)
        lblotr1.Text = My_Formati(0.0, decTot, 1)
        lblotr2.Text = My_Formati(0.0, decTot, 1)
        lblpagado.Text = My_Formati(0.0, decTot, 1)
        Label6.Text = 0
        Label36.Text = 0
        Label8.Text = 0
        Label10.Text = 0
    End Sub
    ''' <summary>
    ''' Empties the method detail strings and Tags. DetallePagar is built from those Tags, and the
    ''' saves after confirmation need a detail string longer than 5 characters, so cleared methods
    ''' contribute nothing.
    ''' </summary>
    Sub ClearParemtros()
        lbldet_especial.Text = ""
        lbldet_otrospagos.Text = ""
        lbldet_cheques.Text = ""
        lbldet_tdebit.Text = ""
        lbldet_tcredit.Text = ""
        lbltdebit.Tag = ""
        lbltcredit.Tag = ""
        lblcheque.Tag = ""
        lblotros.Tag = ""
        lblreteniva.Tag = ""
        lblespecial.Tag = ""
    End Sub

    ''' <summary>
    ''' Blanks the four other-currency labels. When PvpEnOtraMOneda is set, they are refilled with
    ''' the final and paid amounts converted at Vmone1 and Vmone2.
    ''' </summary>
    Private Sub InformaCambioOtrasMonedas()
        Label6.Text = ""
        Label36.Text = ""
        Label10.Text = ""
        Label8.Text = ""
        If PvpEnOtraMOneda Then
            Label6.Text = My_Formati(PriceInDifMoneyDownS(CDbl(lblfinal.Text), Vmone1), decTot, 1)
            Label36.Text = My_Formati(PriceInDifMoneyDownS(CDbl(lblfinal.Text), Vmone2), decTot, 1)
            Label10.Text = My_Formati(PriceInDifMoneyDownS(CDbl(lblpagado.Text), Vmone1), decTot, 1)
            Label8.Text = My_Formati(PriceInDifMoneyDownS(CDbl(lblpagado.Text), Vmone2), decTot, 1)
        End If
    End Sub
    ''' <summary>
    ''' Packs the per-method amounts and references for PayProtocolDetails_save. Index 1 to 8
    ''' follows the caption numbering. Amount slots 0 and 9 stay 0. Only debit, credit, other
    ''' payments, special currency and cheques carry a reference.
    ''' </summary>
    Private Sub MakePagoProtocolsNew(nway As Short, nfilemon As String, NtipoDoc As String)
        Dim nmontosAdd(9) As Double
        Dim nNumTrans(9) As String
        nmontosAdd(1) = CDbl(lblcash.Text) '1 efectivo
        nmontosAdd(2) = CDbl(lbltdebit.Text) '2 td
        nmontosAdd(3) = CDbl(lbltcredit.Text) '3 tc
        nmontosAdd(4) = CDbl(lblotros.Text) '4 Otros Pagos
        nmontosAdd(5) = CDbl(lblespecial.Text) '5 MOnedas
        nmontosAdd(6) = CDbl(lblcheque.Text) '6 cheques
        nmontosAdd(7) = CDbl(lblsaldofav.Text) '7 SALDFO A FAVOR
        nmontosAdd(8) = CDbl(lblreteniva.Text) '8 RET IVA
        nNumTrans(0) = ""
        nNumTrans(1) = ""
        nNumTrans(2) = lbldet_tdebit.Text
        nNumTrans(3) = lbldet_tcredit.Text
        nNumTrans(4) = lbldet_otrospagos.Text
        nNumTrans(5) = lbldet_especial.Text
        nNumTrans(6) = lbldet_cheques.Text
        nNumTrans(7) = ""
        nNumTrans(8) = ""
        nNumTrans(9) = ""
        ' The last argument is the last four characters of the cash-date text followed by a
        ' backslash.
        PayProtocolDetails_save(nway, nmontosAdd, nNumTrans, nfilemon, NtipoDoc, Microsoft.VisualBasic.Right(Main.lblfecaja.Text, 4) & "\")
    End Sub

End Class
