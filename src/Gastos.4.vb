Partial Public Class gastos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both date-range pickers call seleccionar(False) on every value change, so moving either end
    ''' of the range refreshes the same way.
    ''' </summary>
    Private Sub date2_ValueChanged(sender As Object, e As System.EventArgs) Handles date2.ValueChanged
        seleccionar(False)
    End Sub


    Private Sub date1_ValueChanged(sender As Object, e As System.EventArgs) Handles date1.ValueChanged
        seleccionar(False)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to tlcancel. After a Yes, it discards the entry in
    ''' progress and puts the form back in browse mode: fields cleared and locked, first tab shown,
    ''' save/cancel/edit disabled, grid re-enabled, and the list reloaded for the current range and
    ''' cmbmoving filter.
    ''' </summary>
    Private Sub btndelette_Click(sender As System.Object, e As System.EventArgs) Handles tlcancel.Click
        Dim r As Int16 = MsgBox("¿Seguro que desea cancelar este Gasto?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gastos y Servicios")
        If r = MsgBoxResult.No Then
            Exit Sub
        End If
        LIMPIAR_tODOS()
        TabControl1.SelectTab(0)
        BloquearTodos(True)
        tlsave.Enabled = False
        tlcancel.Enabled = False
        lblcompran.Text = Nothing
        Dbcompra.Enabled = True
        tledit.Enabled = False
        ListarGastos(date1.Text, date2.Text, cmbmoving.Text)
    End Sub

    Private Sub tlsave_Click(sender As System.Object, e As System.EventArgs) Handles tlsave.Click
        ' With the supplier box unchecked the id is blanked, so Val(txtidprov.Text) later yields 0
        ' for gidprov.
        If chkprovee.CheckState = CheckState.Unchecked Then txtidprov.Text = Nothing
        If txtprov.Text = Nothing Then
            MsgBox("¡Debe asignar un Proveedor válido!", MsgBoxStyle.Information, "datos incompletos")
            txtprov.Focus()
            Exit Sub
        End If
        If txtrifprov.Text = Nothing Then
            MsgBox("¡Debe escribir el Rif del Proveedor!", MsgBoxStyle.Information, "datos incompletos")
            txtrifprov.Focus()
            Exit Sub
        End If
        ' ajustartipo runs before lblestipodoc is read, as it also does from the focus and
        ' selection handlers below.
        ajustartipo()
        ' lblestipodoc.Text is converted implicitly to a number for each comparison. Codes 0, 1
        ' and 4 require number, control and characteristics; 1 and 4 also require the affected
        ' invoice in txtna; 2 and any other code require only the document number.
        If lblestipodoc.Text = 0 Then
            ' Single quotes are stripped because these texts are concatenated straight into SQL
            ' string literals below. The cleaned text is written back so the saved value matches
            ' what the form shows.
            txtnumfac.Text = Trim(Replace(txtnumfac.Text, "'", ""))
            If txtnumfac.Text = Nothing Then
                MsgBox("¡Falta el Numero de Factura (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtnumfac.Focus()
                Exit Sub
            End If
            txtcontrol.Text = Trim(Replace(txtcontrol.Text, "'", ""))
            If txtcontrol.Text = "" Then
                MsgBox("¡Falta el Numero de Control (00-00000)!", MsgBoxStyle.Information, "datos incompletos")
                txtcontrol.Focus()
                Exit Sub
            End If


            If cmbcaracteristicas.Text = Nothing Then
                MsgBox("¡Debe seleccionar las caracteristicas de la Factura!", MsgBoxStyle.Information, "datos incompletos")
                Exit Sub
            End If
        ElseIf lblestipodoc.Text = 1 Then
            txtnumfac.Text = Trim(Replace(txtnumfac.Text, "'", ""))
            If txtnumfac.Text = Nothing Then
                MsgBox("¡Falta el Numero de Nota de Credito (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtnumfac.Focus()
                Exit Sub
            End If
            txtcontrol.Text = Trim(Replace(txtcontrol.Text, "'", ""))
            If txtcontrol.Text = "" Then
                MsgBox("¡Falta el Numero de Control (00-00000)!", MsgBoxStyle.Information, "datos incompletos")
                txtcontrol.Focus()
                Exit Sub
            End If
            txtna.Text = Trim(Replace(txtna.Text, "'", ""))
            If txtna.Text = Nothing Then
                MsgBox("¡Falta el Numero Factura afectada (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtna.Focus()
                Exit Sub
            End If
            If cmbcaracteristicas.Text = Nothing Then
                MsgBox("¡Debe seleccionar las caracteristicas de la Factura!", MsgBoxStyle.Information, "datos incompletos")
                Exit Sub
            End If
        ElseIf lblestipodoc.Text = 4 Then
            txtnumfac.Text = Trim(Replace(txtnumfac.Text, "'", ""))
            If txtnumfac.Text = Nothing Then
                MsgBox("¡Falta el Numero de Nota de Débito (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtnumfac.Focus()
                Exit Sub
            End If
            txtcontrol.Text = Trim(Replace(txtcontrol.Text, "'", ""))
            If txtcontrol.Text = "" Then
                MsgBox("¡Falta el Numero de Control (00-00000)!", MsgBoxStyle.Information, "datos incompletos")
                txtcontrol.Focus()
                Exit Sub
            End If
            txtna.Text = Trim(Replace(txtna.Text, "'", ""))
            If txtna.Text = Nothing Then
                MsgBox("¡Falta el Numero Factura afectada (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtna.Focus()
                Exit Sub
            End If
            If cmbcaracteristicas.Text = Nothing Then
                MsgBox("¡Debe seleccionar las caracteristicas de la Factura!", MsgBoxStyle.Information, "datos incompletos")
                Exit Sub
            End If
        ElseIf lblestipodoc.Text = 2 Then
            txtnumfac.Text = Trim(Replace(txtnumfac.Text, "'", ""))
            If txtnumfac.Text = Nothing Then
                MsgBox("¡Falta el Numero de Recibo (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtnumfac.Focus()
                Exit Sub
            End If

        Else
            txtnumfac.Text = Trim(Replace(txtnumfac.Text, "'", ""))
            If txtnumfac.Text = Nothing Then
                MsgBox("¡Falta el Numero de Documento (0)!", MsgBoxStyle.Information, "datos incompletos")
                txtnumfac.Focus()
                Exit Sub
            End If

        End If
        ' A non-numeric total returns with no message; a numeric one is then compared with 0
        ' through implicit conversion of the text.
        If Not IsNumeric(txttotal1.Text) Then Exit Sub
        If txttotal1.Text <= 0 Then
            MsgBox("¡Falta el Total del Documento!", MsgBoxStyle.Information, "datos incompletos")
            txttotal1.Focus()
            Exit Sub
        End If

        'FECHAS VALIDA
        Dim f1 As Date = eformatTime(Main.lblfecaja.Text)

        ' f1 is the date read from Main.lblfecaja; an emission date after it is rejected.
        Dim f2 As Date = eformatTime(txtemite.Text)
        If eformatTime(txtemite.Text) > f1 Then
            MsgBox("¡La fecha seleccionada es mayor a la actual!", MsgBoxStyle.Exclamation, "Compras")
            txtemite.Focus()
            Exit Sub
        End If

        Dim vde As Date
        ' vde is the emission date plus 12 months, and the document is refused only when vde is
        ' strictly before f1. For example, emitted 10 March with f1 on 10 March a year later
        ' passes; f1 on 11 March fails.
        vde = DateAdd(DateInterval.Month, 12, f2)
        If vde < f1 Then
            MsgBox("No puede Registrar un documento con fecha mayor a 12 meses del mes actual", MsgBoxStyle.Exclamation, "Documento Vencido por fecha")
            Exit Sub
        End If


        ' forma is used only in the summary box; any condition other than "Contado" is shown as
        ' Credito.
        Dim forma As String = "Contado"
        If cmbcondicion.Text = "Contado" Then
            forma = "Contado"
        Else
            forma = "Credito"
        End If

        ' "¡Personalizar la Cuenta!" is the combo entry that opens the account dialog (see
        ' cmbestado_SelectedIndexChanged), so it is rejected as an expense type.
        If cmbgastos.Text = "" Or cmbgastos.Text = "¡Personalizar la Cuenta!" Then
            MsgBox("Descripción de Gasto No Valido", MsgBoxStyle.Exclamation, "Tipo de Gasto / Servicio")
            cmbgastos.Focus()
            Exit Sub
        End If

        If txtdescribo.Text = "" Then
            MsgBox("Especifique una Descipción Breve del Gasto", MsgBoxStyle.Exclamation, "Especifique Detalle de Gasto / Servicio")
            txtdescribo.Focus()
            Exit Sub
        End If

        ' The summary box only informs; the Yes/No question that follows decides whether anything
        ' is written. The supplier name is cut to 30 characters for display.
        MsgBox("Proveedor: " & Strings.Left(txtprov.Text.ToUpper, 30) & vbNewLine & cmbcaracteristicas.Text & " " & txtnumfac.Text & vbNewLine & "Control # " & txtcontrol.Text & vbNewLine & "Condición: " & forma & vbNewLine & "Fecha de Documento: " & txtemite.Text & vbNewLine & "Fecha de Vencimiento: " & txtvence.Text, MsgBoxStyle.Information, "Datos del Documento")
        Dim r As Int16 = MsgBox("¿Seguro que desea Guardar y Aplicar esta compra de Gastos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gastos y Servicios")
        If r = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim idox As String
        Dim deudan As Double

        ' Crear is 0 after tlnew and 1 after tledit. Zero inserts a new listagastos row; anything
        ' else updates the row whose gref is in lblcompran.
        If Crear = 0 Then
            ' The key is the numeric conjunto id, then the document number, the control number and
            ' the first 3 characters of the supplier id, cut to 22 characters. For example, 7,
            ' "123", "00-45" and "9876" give "712300-45987".
            idox = Replace(Strings.Left(Val(lblidconjuntogasto.Text) & txtnumfac.Text & txtcontrol.Text & Strings.Left(txtidprov.Text, 3), 22), "'", "")
            Dim conta As Integer = 1
            ' Cash documents are stored with gtipo 1 and gpagado equal to the full total; credit
            ' ones get gtipo 0 and gpagado 0.
            If cmbcondicion.Text = "Contado" Then
                deudan = txttotal1.Text
                conta = 1
            Else
                deudan = 0
                conta = 0
            End If
            ' Numbers go through CDbl/CStr and have "," replaced by "." so a decimal-comma culture
            ' still yields a SQL decimal, e.g. 1234,5 becomes 1234.5. Text is cut to 140, 22, 70
            ' and 15 characters; the RIF also loses its dots. cmbgastos goes into gstatus, the
            ' document-type code into gnota and the characteristics code into gintro.
            Dim R1r As Boolean = CrearVarios("INSERT INTO listagastos(gref, gidcjto, gfecha, " & _
            "gnumerof, gncontrol, gnafect, gidprov, gprovnombre, gprovrif, gfechavence, " & _
            "gdescribe, gstatus, gbtotalgen, gtipo, gnota, gintro, gusuario, gequipo, gvarios, gpagado) VALUES('" & idox & "'," & Val(lblidconjuntogasto.Text) & ",'" & txtemite.Text & "','" & txtnumfac.Text & "','" & txtcontrol.Text & "','" & Replace(txtna.Text, "'", "") & "'," & Val(txtidprov.Text) & ",'" & Strings.Left(Replace(txtprov.Text.ToUpper, "'", ""), 140) & "','" & Strings.Left(Replace(Replace(txtrifprov.Text, ".", ""), "'", ""), 22) & "','" & txtvence.Text & "','" & Strings.Left(Replace(txtdescribo.Text, "'", ""), 70) & "','" & Strings.Left(Replace(cmbgastos.Text, "'", ""), 15) & "'," & Replace(CStr(CDbl(txttotal1.Text)), ",", ".") & "," & conta & "," & Val(lblestipodoc.Text) & "," & Val(lblcaracteristi.Text) & ",'" & UserOnline & "','" & Yosoy & "',0," & Replace(CStr(deudan), ",", ".") & ");", 0)
            If R1r = True Then
                MsgBox("¡Reporte de Gastos Almacenado y Aplicado satisfactoriamente!", MsgBoxStyle.Information, "Compras y Gastos")
            Else
                MsgBox("¡Imposible almacenar este gasto, por favor verifique los datos!", MsgBoxStyle.Critical, "Gastos y Servicios")
                ' On failure the form stays in edit mode with its data intact, so the user can
                ' correct and save again.
                Exit Sub
            End If
        Else
            ' The row key is the existing reference in lblcompran, not a rebuilt one, so changing
            ' the number or control does not change gref.
            idox = lblcompran.Text
            Dim conta As Integer = 1
            If cmbcondicion.Text = "Contado" Then
                deudan = txttotal1.Text
                conta = 1
            Else
                deudan = 0
                conta = 0
            End If
            ' A cash purchase is paid in full, as on insert; a credit one keeps what its payments added.
            Dim R1r As Boolean = CrearVarios("UPDATE listagastos set gidcjto=" & Val(lblidconjuntogasto.Text) & ",gfecha='" & txtemite.Text & "',gnumerof='" & txtnumfac.Text & "',gncontrol='" & txtcontrol.Text & "',gnafect='" & Replace(txtna.Text, "'", "") & "',gidprov='" & Val(txtidprov.Text) & "',gprovnombre='" & Strings.Left(Replace(txtprov.Text.ToUpper, "'", ""), 140) & "',gprovrif='" & Strings.Left(Replace(Replace(txtrifprov.Text, ".", ""), "'", ""), 22) & "',gfechavence='" & txtvence.Text & "',gdescribe='" & Strings.Left(Replace(txtdescribo.Text, "'", ""), 70) & "', gstatus='" & Strings.Left(Replace(cmbgastos.Text, "'", ""), 15) & "', gbtotalgen=" & Replace(CStr(CDbl(txttotal1.Text)), ",", ".") & ",gtipo=" & conta & ",gnota='" & Val(lblestipodoc.Text) & "',gintro=" & Val(lblcaracteristi.Text) & ",gusuario='" & UserOnline & "',gequipo='" & Yosoy & "',gvarios=0" & If(conta = 1, ",gpagado=" & Replace(CStr(deudan), ",", "."), "") & " where gref ='" & idox & "';", 0)
            If R1r = True Then
                MsgBox("¡Reporte de Gastos Modificado y Aplicado satisfactoriamente!", MsgBoxStyle.Information, "Compras y Gastos")
            Else
                MsgBox("¡Imposible Modificar este Gasto, por favor verifique los datos!", MsgBoxStyle.Critical, "Gastos y Servicios")
                Exit Sub
            End If
        End If


        ' lastprov is emptied through Length = 0 and then holds name, RIF and id separated by "ƒ".
        ' It outlives the LIMPIAR_tODOS call that follows.
        lastprov.Length = 0
        lastprov.Append(txtprov.Text & "ƒ" & txtrifprov.Text & "ƒ" & txtidprov.Text)
        ' After a successful write the form returns to browse mode with the default type,
        ' characteristics and condition restored, and pay/edit disabled until another record is
        ' chosen.
        LIMPIAR_tODOS()
        tlsave.Enabled = False
        tlcancel.Enabled = False
        lblcompran.Text = Nothing
        Dbcompra.Enabled = True
        BloquearTodos(True)
        cmbtipodoc.Text = "Factura"
        cmbcaracteristicas.Text = "Forma Libre"
        cmbcondicion.Text = "Contado"
        tledit.Enabled = False
        tlpagar.Enabled = False
        FindgastoL(lblcompran.Text)
        ' The filter is forced back to the current month before the list reloads.
        cmbmoving.Text = "MES ACTUAL"
        ListarGastos(date1.Text, date2.Text, cmbmoving.Text)
        'Fin
    End Sub

    ''' <summary>
    ''' tlsave being enabled marks an entry in progress, so a new one cannot start on top of it.
    ''' With no current conjunto (IdCjtoActual giving 0) the form is cleared and left in browse
    ''' mode.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles tlnew.Click
        If tlsave.Enabled = True Then Exit Sub
        Crear = 0

        LIMPIAR_tODOS()
        lblidconjuntogasto.Text = IdCjtoActual
        If Val(lblidconjuntogasto.Text) = 0 Then
            MsgBox("¡No hay un conjunto seleccionado para crear el gasto!", MsgBoxStyle.Exclamation, "Debe seleccionar el conjunto para asignar el gasto")
            Exit Sub
        End If
        lblindica.Text = "Creando Nuevo"
        TabControl1.SelectTab(1)
        BloquearTodos(False)
        cmbtipodoc.Text = "Factura"
        cmbcaracteristicas.Text = "Forma Libre"
        cmbcondicion.Text = "Contado"
        tlcancel.Enabled = True
        chkprovee.Enabled = True
        btnprovee.Enabled = True
        tlsave.Enabled = True
        Dbcompra.Enabled = False
        ' When ListadodeCuentas returns False, CreateCgastosAuto is called; tledit does the same.
        If Not ListadodeCuentas() Then CreateCgastosAuto()
        lbldoc1.Text = "Documento No fiscal"
        ' The caption for the total is rebuilt from Mone each time an entry is opened.
        lbldigale.Text = "Total Gastos " + Mone.ToString
        btnprovee.Focus()
    End Sub

    Private Sub btndelet1_Click(sender As System.Object, e As System.EventArgs) Handles tlkill.Click
        If tlsave.Enabled = True Then Exit Sub
        ' The prompt reads columns 0 and 2 of the grid row at slrow. The answer 7 checked below is
        ' the numeric value of MsgBoxResult.No.
        Dim r As Int16 = MsgBox("¿Desea eliminar este Gasto / Servicio? " & vbNewLine & "Referencia: " & Dbcompra.Item(0, slrow).Value & " - Numero # " & Dbcompra.Item(2, slrow).Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar registro")
        If r = 7 Then
            Exit Sub
        End If
        ' HRespA is reset to False before Seguro(33, ...), and the delete runs only if it is True
        ' afterwards. It is shared state that Seguro is expected to set.
        HRespA = False

        Seguro(33, "Eliminar gasto " & lblcompran.Text & " de " & txtprov.Text)

        If HRespA = False Then Exit Sub
        ' The row is deleted by the reference in lblcompran. The list reloads and the form clears
        ' whether or not the delete succeeded.
        If CrearVarios("DELETE FROM listagastos WHERE GREF='" & lblcompran.Text & "';", 0) = True Then
            MsgBox("¡Gasto eliminado satisfactoriamente!", MsgBoxStyle.Information, "Gastos y Servicios")
        End If
        cmbmoving.Text = "MES ACTUAL"
        ListarGastos(date1.Text, date2.Text, cmbmoving.Text)
        TabControl1.SelectTab(0)
        LIMPIAR_tODOS()
    End Sub

    ''' <summary>
    ''' For a cash document the due date follows the emission date; otherwise the due-date picker is
    ''' enabled for manual choice.
    ''' </summary>
    Private Sub txtemite_ValueChanged(sender As Object, e As System.EventArgs) Handles txtemite.ValueChanged
        If cmbcondicion.Text = "Contado" Then
            txtvence.Value = txtemite.Value
        Else
            txtvence.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving any of the number fields re-runs ajustartipo so the type-dependent labels stay in
    ''' step with the typed values.
    ''' </summary>
    Private Sub txtnumfac_LostFocus(sender As Object, e As EventArgs) Handles txtnumfac.LostFocus
        ajustartipo()
    End Sub

    Private Sub txtcontrol_LostFocus(sender As Object, e As EventArgs) Handles txtcontrol.LostFocus
        ajustartipo()
    End Sub

    Private Sub txtna_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtna.KeyPress
        ' Enter moves focus from txtna to cmbgastos, continuing the chain cmbgastos, txtdescribo,
        ' txttotal1.
        If e.KeyChar = Chr(13) Then cmbgastos.Focus()
    End Sub

    Private Sub txtna_LostFocus(sender As Object, e As EventArgs) Handles txtna.LostFocus
        ajustartipo()
    End Sub

    Private Sub cmbestado_GotFocus(sender As Object, e As System.EventArgs) Handles cmbgastos.GotFocus
        ' The clipboard is emptied whenever the expense combo receives focus.
        My.Computer.Clipboard.Clear()
    End Sub

    Private Sub cmbestado_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgastos.KeyPress
        ' Only Enter is acted on (focus to txtdescribo); every other key is replaced with Chr(0),
        ' so typed characters do not reach the combo.
        Select Case e.KeyChar
            Case Chr(13)
                txtdescribo.Focus()
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

    Private Sub cmbestado_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbgastos.SelectedIndexChanged
        ' The Focused check limits this to user selection; programmatic changes to the text do not
        ' open the dialog.
        If cmbgastos.Focused = False Then Exit Sub
        ' The special entry is cleared first so it cannot remain as the chosen value. CuentaCont
        ' then opens modally.
        If cmbgastos.Text = "¡Personalizar la Cuenta!" Then
            cmbgastos.Text = ""
            CuentaCont.Text = "Listado de Cuentas y Gastos Empresariales"
            CuentaCont.ShowDialog()
        End If
    End Sub

    Private Sub txtdescribo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtdescribo.KeyPress
        If e.KeyChar = Chr(13) Then
            txttotal1.Focus()
        End If
    End Sub

    Private Sub cmbcaracteristicas_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbcaracteristicas.KeyPress
        ' Enter moves to cmbcondicion; other keys have their character replaced, so the value
        ' changes only through the list.
        Select Case e.KeyChar
            Case Chr(13)
                cmbcondicion.Focus()
            Case Else
                e.KeyChar = ""
        End Select
    End Sub

    Private Sub cmbtipodoc_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtipodoc.KeyPress
        ' Enter chain begins here: cmbtipodoc, cmbcaracteristicas, cmbcondicion, txtemite.
        Select Case e.KeyChar
            Case Chr(13)
                cmbcaracteristicas.Focus()
            Case Else
                e.KeyChar = ""
        End Select
    End Sub

    Private Sub cmbcondicion_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbcondicion.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                txtemite.Focus()
            Case Else
                e.KeyChar = ""
        End Select
    End Sub

    Private Sub cmbtipodoc_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbtipodoc.SelectedIndexChanged
        ' Only a user selection, shown by focus, re-derives the type; assignments from code are
        ' ignored.
        If cmbtipodoc.Focused = False Then Exit Sub
        ajustartipo()
    End Sub

    Private Sub cmbcaracteristicas_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbcaracteristicas.SelectedIndexChanged
        ' The characteristics are mapped to a code kept in lblcaracteristi and saved as gintro:
        ' "Forma Libre" gives 0, "Maquina Fiscal" gives 1, anything else 2.
        If cmbcaracteristicas.Focused = False Then Exit Sub
        If cmbcaracteristicas.Text = "Forma Libre" Then
            lblcaracteristi.Text = 0
        ElseIf cmbcaracteristicas.Text = "Maquina Fiscal" Then
            lblcaracteristi.Text = 1
        Else
            lblcaracteristi.Text = 2
        End If
        ajustartipo()
    End Sub

    Private Sub cmbcondicion_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbcondicion.SelectedIndexChanged
        If cmbcondicion.Focused = False Then Exit Sub
        ' "Crédito" enables the due date; any other choice locks it and copies the emission date
        ' into it.
        If cmbcondicion.Text = "Crédito" Then
            txtvence.Enabled = True
        Else
            txtvence.Enabled = False
            txtvence.Text = txtemite.Text
        End If
        ajustartipo()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles tledit.Click
        ' Crear = 1 makes tlsave_Click issue an UPDATE keyed on lblcompran instead of an INSERT.
        If tlsave.Enabled = True Then Exit Sub
        Crear = 1
        lblindica.Text = "Modificando Gasto / Servicio"
        TabControl1.SelectTab(1)
        BloquearTodos(False)

        tlcancel.Enabled = True
        ' The supplier checkbox is enabled only when the loaded record carries a supplier id above
        ' 0.
        If Val(txtidprov.Text) > 0 Then
            chkprovee.Enabled = True
        Else
            chkprovee.Enabled = False
        End If
        btnprovee.Enabled = True
        tlsave.Enabled = True
        Dbcompra.Enabled = False
        ajustartipo()
        If Not ListadodeCuentas() Then CreateCgastosAuto()

        lbldigale.Text = "Total Gastos " + Mone.ToString
        btnprovee.Focus()
    End Sub

    Private Sub tlpagar_Click(sender As System.Object, e As System.EventArgs) Handles tlpagar.Click
        ' Payment needs browse mode, a selected reference and a nonzero debt in lbldeudo. lbldeudo
        ' is compared with 0 through implicit conversion.
        If tlsave.Enabled = True Then Exit Sub
        If lblcompran.Text = "" Then Exit Sub
        If lbldeudo.Text = 0 Then
            Exit Sub
        End If
        ' The pending debt, the reference, the date from Main.lblfecaja, the amount already paid,
        ' the total and the numeric conjunto id are passed on. The payment entry itself is handled
        ' by PreparaCtrlPagoCobro.
        PreparaCtrlPagoCobro(5, 0, lbldeudo.Text, "PAGO DEUDA GASTOS", "", lblcompran.Text, Main.lblfecaja.Text, lblmontopag.Text, txttotal1.Text, 0, False, 0, CInt(Val(lblidconjuntogasto.Text)), "")
        ' The pay button is disabled once the payment call returns.
        tlpagar.Enabled = False
    End Sub

End Class
