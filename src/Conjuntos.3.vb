' Drives the form that lists, creates, edits, deletes and picks housing complexes, stored as rows
' of the conjunto table. The handlers share the connection CoN, the command MyCommand, the adapter
' MyAdapter and the table MyData; each database step clears or replaces their state before use.
' Toacc carries the mode from the new button (0, insert) or the edit button (1, update) to the
' save handler, and the cancel button resets it to 0. The grid's click and key events record the
' chosen row in slrow. laccion1 then reads that row, and lblaccion decides whether it opens the
' record for viewing or makes it the active complex.
Imports MySql.Data.MySqlClient


Partial Public Class Conjuntos
    Inherits Form

    Private Sub cmdsalvar_Click(sender As Object, e As EventArgs) Handles cmdsalvar.Click

        ' Checks run in a fixed order and the first failure stops the save, with focus on the
        ' offending control. The RIF is stripped only after the name has passed.
        If txtnombre.Text = "" Then
            MsgBox("¡Es necesario un Nombre de Conjunto!", MsgBoxStyle.Exclamation, "Conjunto")
            txtnombre.Focus()
            Exit Sub
        Else
            ' Dots and dashes are removed from the RIF so it is stored in one form, for example
            ' "J-12.345.678-9" becomes "J123456789". An entry made only of those characters then
            ' fails the empty check below.
            txtrif.Text = Replace(Trim(txtrif.Text), ".", "")
            txtrif.Text = Replace(Trim(txtrif.Text), "-", "")
        End If

        If txtrif.Text = "" Then
            MsgBox("¡Es necesario un Numero de Identificación / " & IDpais.ToString & "!", MsgBoxStyle.Exclamation, "Conjunto")
            txtrif.Focus()
            Exit Sub
        End If
        If cmbtipo.Text = "" Then
            MsgBox("¡Es necesario escoger el tipo de Conjunto!", MsgBoxStyle.Exclamation, "Conjunto")
            cmbtipo.Focus()
            Exit Sub
        End If

        ' Non-numeric values here are replaced by 0 rather than rejected. This lets CDbl below run
        ' without an exception.
        If Not IsNumeric(txttotfound.Text) Then txttotfound.Text = 0
        If Not IsNumeric(txtmaxpor.Text) Then txtmaxpor.Text = 0
        ' A zero or negative rate is accepted only when the interest option is "No cobrar".
        If cmbinteres.Text <> "No cobrar" And CDbl(txtmaxpor.Text) <= 0 Then
            MsgBox("¡Si cobra intereses debe definir el porcentaje!", MsgBoxStyle.Exclamation, "Conjunto")
            txtmaxpor.Focus()
            Exit Sub
        End If
        ' The three balances must be numeric and are not defaulted, because each is written into
        ' the SQL through CDbl.
        If Not IsNumeric(txtcash.Text) Then
            MsgBox("¡El valor del Saldo Efectivo es incorrecto!", MsgBoxStyle.Exclamation, "Valor incorrecto")
            txtcash.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtsaldocards.Text) Then
            MsgBox("¡El valor del Saldo de Tarjetas es incorrecto!", MsgBoxStyle.Exclamation, "Valor incorrecto")
            txtsaldocards.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtsaldotrmoney.Text) Then
            MsgBox("¡El valor del Saldo de Otras Monedas es incorrecto!", MsgBoxStyle.Exclamation, "Valor incorrecto")
            txtsaldotrmoney.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtsaldobancos.Text) Then txtsaldobancos.Text = 0
        If Not IsNumeric(txtsaldoctasporcobrar.Text) Then txtsaldoctasporcobrar.Text = 0
        If Not IsNumeric(txtsaldoctasporpagar.Text) Then txtsaldoctasporpagar.Text = 0


        ' In both statements, apostrophes in the text fields become ´ and are also passed through
        ' MySqlHelper.EscapeString; apostrophes in the e-mail are dropped instead. Each Double is
        ' turned into text and any comma is replaced by a dot, so a value that shows as "12,5"
        ' under a comma-decimal culture is written as 12.5.
        If Toacc = 0 Then
            ' The insert fills cjadmin and cjsocial with empty strings and cjdatosgl and
            ' cjsecuencias with 0. If CrearVarios returns False, the handler exits with save and
            ' cancel still enabled, so the user stays in edit mode and can retry.
            If Not CrearVarios("insert into conjunto(cjnombre,cjrif,cjtipo,cjcity,cjestado,cjdireccion,cjcorreo,cjtelefono,cjotros,cjadmin,cjsocial,cjdatosgl,cjinteres,cjporint,cjsecuencias,cjsaldoefec,cjsaldotrmoney,cjsaldocards) values('" & MySqlHelper.EscapeString("" & Replace(txtnombre.Text.ToUpper(), "'", "´")) & "','" & MySqlHelper.EscapeString("" & Replace(txtrif.Text, "'", "´")) & "'," & DeV_IDTipo(Replace(cmbtipo.Text, "'", "´")) & ",'" & MySqlHelper.EscapeString("" & Replace(txtcity.Text, "'", "´")) & "','" & MySqlHelper.EscapeString("" & Replace(txtestado.Text, "'", "´")) & "','" & MySqlHelper.EscapeString("" & Replace(txtdir.Text, "'", "´")) & "','" & MySqlHelper.EscapeString("" & Replace(txtmail.Text, "'", "")) & "','" & MySqlHelper.EscapeString("" & Replace(txtphone.Text, "'", "´")) & "','" & MySqlHelper.EscapeString("" & Replace(TxtOtros.Text, "'", "´")) & "','','',0," & DevInteres(cmbinteres.Text) & "," & Replace(CDbl(txtmaxpor.Text), ",", ".") & ",0," & Replace(CDbl(txtcash.Text), ",", ".") & "," & Replace(CDbl(txtsaldotrmoney.Text), ",", ".") & "," & Replace(CDbl(txtsaldocards.Text), ",", ".") & ");", 0) Then Exit Sub
            MsgBox("¡Conjunto Creado Satisfactoriamente!", MsgBoxStyle.Information, "Conjuntos")
            ' No new id is read back after the insert, so the record is looked up again by its
            ' stripped RIF. The update path below looks it up by txtid instead.
            FindConjuntos(txtrif.Text, 1)
        ElseIf Toacc = 1 Then
            If Not CrearVarios("Update conjunto Set cjnombre='" & MySqlHelper.EscapeString("" & Replace(txtnombre.Text, "'", "´")) & "',cjrif='" & MySqlHelper.EscapeString("" & Replace(txtrif.Text, "'", "´")) & "',cjtipo=" & DeV_IDTipo(Replace(cmbtipo.Text, "'", "´")) & ",cjcity='" & MySqlHelper.EscapeString("" & Replace(txtcity.Text, "'", "´")) & "',cjestado='" & MySqlHelper.EscapeString("" & Replace(txtestado.Text, "'", "´")) & "',cjdireccion ='" & MySqlHelper.EscapeString("" & Replace(txtdir.Text, "'", "´")) & "',cjcorreo ='" & MySqlHelper.EscapeString("" & Replace(txtmail.Text, "'", "")) & "',cjtelefono ='" & MySqlHelper.EscapeString("" & Replace(txtphone.Text, "'", "´")) & "',cjotros='" & MySqlHelper.EscapeString("" & Replace(TxtOtros.Text, "'", "´")) & "',cjinteres=" & DevInteres(cmbinteres.Text) & ",cjporint=" & Replace(CDbl(txtmaxpor.Text), ",", ".") & ",cjsaldoefec=" & Replace(CDbl(txtcash.Text), ",", ".") & ",cjsaldotrmoney=" & Replace(CDbl(txtsaldotrmoney.Text), ",", ".") & ",cjsaldocards=" & Replace(CDbl(txtsaldocards.Text), ",", ".") & " where cjid ='" & Val(txtid.Text) & "';", 0) Then Exit Sub
            MsgBox("¡Conjunto Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Conjuntos")
            FindConjuntos(txtid.Text, 0)
        End If

        ' This point is reached only after a successful insert or update. It passes True to
        ' Clientes_block, as cancel does, disables the buttons and reloads the full unfiltered
        ' list.
        Clientes_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        ListarConjuntos("")
        Tab2.SelectTab(0)
        txtsearch.Focus()

    End Sub


    Private Sub cmdcancel_Click(sender As Object, e As EventArgs) Handles cmdcancel.Click

        ' Discards the pending edit without touching the database. Toacc returns to 0 so the next
        ' save defaults to insert mode.
        Clientes_block(True)

        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        Toacc = 0
        Tab2.SelectTab(0)
        txtsearch.Focus()
        tlfondos.Enabled = False
        tlbancos.Enabled = False
    End Sub


    Private Sub cmdnew_Click(sender As Object, e As EventArgs) Handles cmdnew.Click
        Dim respo As Integer
        Dim lcjtos As Short
        ' An edit already in progress, shown by save being enabled, blocks starting another.
        If cmdsalvar.Enabled Then Exit Sub
        lcjtos = ContarConjuntos()
        ' The license limit is checked before asking the user. For example, with
        ' MaxConuntosPermitidos at 1 and one row already stored, 1 >= 1 and creation is refused.
        ' ContarConjuntos returns 0 when it cannot connect, so the limit is not enforced in that
        ' case.
        If lcjtos >= MaxConuntosPermitidos Then
            MsgBox("¡El maximo de Conjuntos a Crear en el Modo de Licenciamiento actual es de " & MaxConuntosPermitidos & "!", MsgBoxStyle.Exclamation, "Maximo de Conjuntos Superados")
            Exit Sub
        End If

        respo = MsgBox("¿Desea crear un nuevo Conjunto?", vbQuestion + vbYesNo, "Conjuntos")
        If respo = vbNo Then Exit Sub
        Clientes_block(False)
        Mi_CargaConjuntos(False)

        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 0
        Add_nameTipo()
        txtnombre.Focus()
    End Sub


    Private Function ContarConjuntos() As Integer
        ' Only counts; CheckListConjuntosAll would also make the first complex the active one.
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return 0
        Try
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select count(*) from conjunto;"
            ' Any exception is swallowed, and the function then returns its default of 0. The
            ' connection is closed on both paths.
            ContarConjuntos = Val(MyCommand.ExecuteScalar().ToString)
        Catch ex As Exception
        End Try
        CN_Close(CoN)
    End Function

    Private Sub cmdedit_Click(sender As Object, e As EventArgs) Handles cmdedit.Click
        Dim ltipoos As String
        Dim linteres As String

        ' Editing needs a loaded record (txtid non-zero) and no edit already in progress.
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtid.Text) = 0 Then Exit Sub
        Dim respo As Integer
        respo = MsgBox("¿Desea Modificar los datos de este Conjunto?", vbQuestion + vbYesNo, "Conjuntos")
        If respo = vbNo Then Exit Sub
        ' HRespA is cleared before Seguro so that only a True set during this call lets the edit
        ' go on, and a leftover True from an earlier prompt cannot carry over.
        HRespA = False
        Seguro(10, "Modificar Datos del Conjunto: " & txtnombre.Text & "," & txtrif.Text)
        If Not HRespA Then Exit Sub
        Clientes_block(False)

        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 1

        ' The current type and interest texts are saved and restored around Add_nameTipo, so the
        ' record's selections survive whatever that call does to the combo lists.
        ltipoos = cmbtipo.Text
        linteres = cmbinteres.Text
        Add_nameTipo()
        cmbtipo.Text = ltipoos
        cmbinteres.Text = linteres
        txtnombre.Focus()
    End Sub


    Private Sub cmdkill_Click(sender As Object, e As EventArgs) Handles cmdkill.Click
        Dim respo As String

        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtid.Text) = 0 Then Exit Sub
        ' A complex whose lblcuantos count is above zero cannot be deleted.
        If Val(lblcuantos.Text) > 0 Then
            MsgBox("¡No Puede Eliminar un Conjunto con Inmuebles Vinculados!", MsgBoxStyle.Exclamation, "Inconsistencia de Datos")
            Exit Sub
        End If

        respo = MsgBox("¿Desea Eliminar este Conjunto (" & Microsoft.VisualBasic.Left(txtnombre.Text, 30) & "...?", vbQuestion + vbYesNo, "Eliminar Conjuntos")
        If respo = vbNo Then Exit Sub
        HRespA = False
        Seguro(11, "Eliminar Conjunto " & txtnombre.Text)
        ' Returns to the list tab whether or not the Seguro confirmation succeeded.
        Tab2.SelectTab(0)
        If HRespA Then
            ' The row is removed by its numeric id. The form and list are refreshed only when
            ' CrearVarios reports success.
            If CrearVarios("DELETE FROM Conjunto where cjid ='" & Val(txtid.Text) & "'", 0) Then
                MsgBox("¡Conjunto Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Conjuntos")
                Mi_CargaConjuntos(False)
                ListarConjuntos("")
            Else
                MsgBox("¡Petición no realizada!", MsgBoxStyle.Information, "Error al Eliminar")

            End If
        End If
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub cmdexit_Click(sender As Object, e As EventArgs) Handles cmdexit.Click
        SalirToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ListarConjuntos(ByVal dinu As String)
        Dim lanalisis As String
        ' Columns are rebuilt on every call, so the layout stays fixed. Index 2 holds the type
        ' name and index 3 the RIF, which laccion1 and Imprimirtodos read by position.
        db1.Columns.Clear()

        db1.Columns.Add(0, "ID")
        db1.Columns.Add(1, "Nombre Conjunto")
        db1.Columns.Add(2, "Conjunto")
        db1.Columns.Add(3, IDpais.ToString)
        db1.Columns.Add(4, "Ciudad")
        db1.Columns.Add(5, "Estado")
        db1.Columns.Add(6, "Dirección")
        db1.Columns.Add(7, "Correo")
        db1.Columns.Add(8, "Teléfono")

        db1.Columns(0).Width = 40
        db1.Columns(1).Width = 250
        db1.Columns(2).Width = 100
        db1.Columns(3).Width = 60


        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' Parameters are cleared before and after the query because MyCommand is shared with
            ' other database calls. A leftover @dinu would otherwise follow into them.
            MyCommand.Parameters.Clear()
            lanalisis = " order by cjnombre asc;"
            ' An empty filter lists every complex. Otherwise the filter is a name prefix, for
            ' example "TOR" becomes LIKE 'TOR%'.
            If dinu <> "" Then
                lanalisis = " where cjnombre like @dinu order by cjnombre asc;"
                MyCommand.Parameters.AddWithValue("@dinu", dinu & "%")
            End If

            MyCommand.CommandText = "select cjid,cjnombre,cjtipo,cjrif,cjcity,cjestado,cjdireccion,cjcorreo,cjtelefono from conjunto" & lanalisis
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            MyCommand.Parameters.Clear()

            If MyData.Rows.Count = 0 Then
                db1.Rows.Clear()
                lblproveed.Text = "No se han encontrado Conjuntos"
            Else
                Dim Z As Integer
                db1.Rows.Clear()
                For Z = 0 To (MyData.Rows.Count - 1)
                    ' The type is shown by name through DeV_nameTipo rather than as its numeric
                    ' id. The RIF is trimmed, uppercased and stripped of dashes before display.
                    db1.Rows.Add(MyData.Rows(Z).Item("cjid").ToString,
                                 MyData.Rows(Z).Item("cjnombre").ToString.ToUpper,
                                 DeV_nameTipo(Val(MyData.Rows(Z).Item("cjtipo").ToString)),
                                 Replace(Trim(MyData.Rows(Z).Item("cjrif").ToString.ToUpper), "-", ""),
                                 MyData.Rows(Z).Item("cjcity").ToString,
                                 MyData.Rows(Z).Item("cjestado").ToString,
                                 MyData.Rows(Z).Item("cjdireccion").ToString,
                                 MyData.Rows(Z).Item("cjcorreo").ToString,
                                 MyData.Rows(Z).Item("cjtelefono").ToString)
                Next
                lblproveed.Text = "Conjuntos Listados " & db1.RowCount
            End If
            CN_Close(CoN)
        Catch ex As Exception
            MyCommand.Parameters.Clear()
            ' On any error, the grid keeps whatever rows it had and only the status label reports
            ' the failure.
            lblproveed.Text = "¡Ha ocurrido un Error al listar los Conjuntos!"
            CN_Close(CoN)
        End Try
    End Sub

    Private Sub txtnombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnombre.KeyPress
        ' Enter moves focus through the form in the order name, RIF, type, other notes, city,
        ' state, address, e-mail, phone, interest.
        If e.KeyChar <> Chr(13) Then Exit Sub
        txtrif.Focus()
    End Sub

    Private Sub txtrif_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtrif.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        cmbtipo.Focus()
    End Sub

    Private Sub cmbtipo_GotFocus(sender As Object, e As EventArgs) Handles cmbtipo.GotFocus
        ' The clipboard is emptied whenever the type combo gets focus.
        My.Computer.Clipboard.Clear()
    End Sub

    Private Sub cmbtipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbtipo.KeyPress
        ' Every key except Enter is replaced by Chr(0), so typing cannot change the type and only
        ' a choice from the list can.
        Select Case e.KeyChar
            Case Chr(13)
            Case Else
                e.KeyChar = Chr(0)
        End Select

        If e.KeyChar <> Chr(13) Then Exit Sub
        TxtOtros.Focus()

    End Sub

    Private Sub txtcity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcity.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        txtestado.Focus()
    End Sub

    Private Sub txtestado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtestado.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        txtdir.Focus()
    End Sub

    Private Sub txtdir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdir.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        txtmail.Focus()
    End Sub

    Private Sub txtemail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmail.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        txtphone.Focus()
    End Sub

    Private Sub txtphone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtphone.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        cmbinteres.Focus()
    End Sub

    Private Sub TxtOtros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOtros.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        txtcity.Focus()
    End Sub

    Private Sub txtadmin_KeyPress(sender As Object, e As KeyPressEventArgs)
    End Sub

    Private Sub txtsocialnet_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar <> Chr(13) Then Exit Sub
        ToolStrip1.Focus()
    End Sub

    Private Sub ImprimirListadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirListadoToolStripMenuItem.Click
        If db1.Rows.Count = 0 Then Exit Sub
        Call Imprimirtodos(0, True)
    End Sub

    Sub Imprimirtodos(ByVal i As Short, ByVal iNorma As Boolean)
        Dim camposG As Integer()
        Dim alineaG As Integer()
        Dim tamanoG As Integer()
        Dim imprimir As Integer()
        Dim t1 As Boolean = False
        Dim cabecera As String()
        Dim alineaC As Integer()
        Dim print1 As New OpcionPrint
        ' Only i = 0 builds a report. Each array has nine entries, one per grid column 0 to 8, and
        ' db1.RowCount - 1 is passed as the last row index.
        If i = 0 Then
            camposG = New Integer(8) {0, 1, 2, 3, 4, 5, 6, 7, 8}
            alineaG = New Integer(8) {45, 120, 70, 80, 80, 80, 80, 80, 80}
            tamanoG = New Integer(8) {0, 45, 125, 75, 85, 85, 85, 85, 85}
            imprimir = New Integer(8) {0, 0, 0, 0, 0, 0, 0, 0, 1}
            cabecera = New String(8) {"", "", "", "", "", "", "", "", ""}
            alineaC = New Integer(8) {20, 110, 210, 105, 125, 110, 90, 90, 90}
            print1.MadeReportPrinted(iNorma, db1, db1.RowCount - 1, "LISTADO DE CONJUNTOS", "", 7, 8, t1, camposG, alineaG, tamanoG, imprimir, cabecera, alineaC, 0, False)
        End If
    End Sub

    Private Sub db1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellClick
        If db1.RowCount = 0 Then Exit Sub
        ' slrow is the row that laccion1 reads, so every click and key event on the grid refreshes
        ' it first.
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If db1.Rows.Count = 0 Then Exit Sub
        Call laccion1()
    End Sub

    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        If db1.Rows.Count = 0 Then Exit Sub
        Call laccion1()
    End Sub

    Private Sub db1_KeyDown(sender As Object, e As KeyEventArgs) Handles db1.KeyDown
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub laccion1()

        ' Mode 0 opens the clicked complex and switches to the detail tab only if FindConjuntos
        ' finds it. Modes 1 and 2 do nothing here.
        If lblaccion.Text = 0 Then
            If FindConjuntos(db1(0, slrow).Value, 0) Then Tab2.SelectTab(1)
            Exit Sub
        End If

        If lblaccion.Text = 1 Then
            Exit Sub
        End If

        If lblaccion.Text = 2 Then
            Exit Sub
        End If

        ' Mode 3 makes the clicked row the active complex. The shared builders are emptied by
        ' setting Length to 0 and then refilled from the grid columns by index.
        If lblaccion.Text = 3 Then

            NombreCjto.Length = 0
            RifCjto.Length = 0
            DirCjto.Length = 0
            TelCjto.Length = 0
            CorreoCjto.Length = 0
            ElTipoCjto.Length = 0
            IdCjtoActual = 0
            Dim linprint As Integer = 0

            NombreCjto.Append(db1(1, slrow).Value)
            RifCjto.Append(db1(3, slrow).Value)
            ' The address is joined as address, city, state, for example "Av 1, Caracas, Miranda".
            DirCjto.Append(db1(6, slrow).Value & ", " & db1(4, slrow).Value & ", " & db1(5, slrow).Value)
            TelCjto.Append(db1(8, slrow).Value)
            CorreoCjto.Append(db1(7, slrow).Value)

            IdCjtoActual = Val(db1(0, slrow).Value)
            ElTipoCjto.Append(db1(2, slrow).Value)

            Main.Text = "Sistemas DordaBex - Condominios  Ver.  1.0.9 - " & Microsoft.VisualBasic.Left(NombreEmpresa.ToString, 70) & " [" & ElTipoCjto.ToString & " " & NombreCjto.ToString & "]"
            MsgBox("Binevenido a: " & ElTipoCjto.ToString & " " & NombreCjto.ToString, MsgBoxStyle.Information, "Ingreso Satisfactorio")
            ' The form closes once a complex is picked, after the grid's click or key event is
            ' over (FormClosing disposes it, and Mono's grid still uses itself after the event).
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))

            Exit Sub
        End If

    End Sub

    Friend Function ObtenerListaRecibosCondominioPorCobrar(ByVal lcjto As Integer) As Boolean

        ' Both labels are reset to 0 first, so a zero complex id returns False and leaves zeros
        ' showing.
        lbldeuda.Text = 0
        lblrecibospend.Text = 0
        If lcjto = 0 Then Exit Function
        Try
            MyData = New DataTable
            ' No connection is opened here; CoN is expected to be already open from the caller. It
            ' is closed on both the success and the error path.
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select frtotal,frtotpagado from recibofinal where frcjto=" & Val(lcjto) & ";"

            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)

            Dim lsaldo As Boolean = False
            Dim subtot(3) As Double
            Dim i As Integer
            Dim Ltotal As Double
            Dim Ltotalp As Double
            Dim LTot As Double

            If MyData.Rows.Count > 0 Then
                For i = 0 To (MyData.Rows.Count - 1)
                    Ltotal = Reemplazardecimales((MyData.Rows(i).Item("frtotal").ToString.ToUpper))
                    Ltotalp = Reemplazardecimales((MyData.Rows(i).Item("frtotpagado").ToString.ToUpper))
                    LTot = Ltotal - Ltotalp
                    ' Only receipts paid below their total count. For example, a receipt with
                    ' total 100 and paid 40 adds one receipt and 60 to the debt, while total 50
                    ' and paid 50 adds nothing.
                    If Ltotalp < Ltotal Then

                        subtot(0) += 1
                        subtot(1) += LTot

                    End If
                Next
                ' The result is True whenever the complex has any receipts, even when none are
                ' pending.
                lsaldo = True
            Else
                lsaldo = False
            End If
            lblrecibospend.Text = subtot(0)
            lbldeuda.Text = My_Formati(subtot(1), decTot, 1)

            CN_Close(CoN)
            Return lsaldo

        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try

    End Function

End Class
