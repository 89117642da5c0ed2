' Handles the add, edit and delete actions of the bank-account form. btnadd_Click validates a
' movement and checks its date against the cash date on Main and the conciliation month shown in
' lblmoving. It then either inserts the movement through Guardar_Bancos_Moving or rewrites the
' selected grid row and the banco balance. Cash-type sources are checked against balance labels
' and passed to AfectarOrigenesefectivo with the sign opposite to the bank's. Every add or edit
' ends in CerrarLasAqui and ListarBancos, which restore the toolbar and reload the account, its
' conciliation and the account list. The remaining handlers delete an account with its monthly
' files, migrate yearly history files, open cheque and endorsement printing, and print the account
' list or the conciliation.
Imports ComEspInteinerCmXL5st
Imports Condominios.modmain
Imports Condominios.Module1

Partial Public Class Bancos
    Inherits System.Windows.Forms.Form

    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click
        ' Tabs become spaces and single quotes are dropped, so the concept cannot split
        ' tab-separated records such as those read in BuscarHistorico_Migrar, or close a
        ' quote-delimited SQL value.
        cmbopera.Text = Replace(cmbopera.Text, vbTab, " ")
        cmbopera.Text = Replace(cmbopera.Text, "'", "")
        If cmbopera.Text.Length < 3 Then
            MsgBox("¡Especifique el concepto o Descripción!", MsgBoxStyle.Exclamation, "Datos incompletos")
            cmbopera.Focus()
            Exit Sub
        ElseIf txtref.Text.Length < 1 Then
            MsgBox("¡Especifique el concepto o Descripción!", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtref.Focus()
            Exit Sub
        ElseIf Not IsNumeric(txtmontobs.Text) Then
            MsgBox("¡Monto en " & Mone.ToString & " incorrecto!", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtmontobs.Text = ""
            txtmontobs.Focus()
            Exit Sub
        ElseIf CDbl(txtmontobs.Text) <= 0 Then
            MsgBox("¡Monto en " & Mone.ToString & " incorrecto!", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtmontobs.Text = ""
            txtmontobs.Focus()
            Exit Sub
        End If

        ' The reference date is the cash date shown on the Main form, not the computer clock; a
        ' movement dated after it is refused.
        Dim fechahoy As Date = eformatTime(Main.lblfecaja.Text)
        If CDate(eformatTime(CStr(date2.Value))) > fechahoy Then
            MsgBox("¡La fecha seleccionada es mayor a la fecha actual!", MsgBoxStyle.Exclamation, "Error al registrar movimiento")
            date2.Focus()
            Exit Sub
        End If

        ' Builds the month key in the same shape as lblmoving: the first three letters of Dev_Mes
        ' for the month, upper-cased, then a hyphen and the four-digit year. A movement may only
        ' be registered in the conciliation month currently open.
        Dim mimescom As String = Strings.Left(Dev_Mes(date2.Value.Month), 3).ToUpper & "-" & date2.Value.Year
        If mimescom <> lblmoving.Text Then
            MsgBox("¡El mes introducido del registro no coincide con el mes de concialiación!", MsgBoxStyle.Exclamation, "Mes del registro (" & mimescom & ") mes de conciliación (" & lblmoving.Text & ")")
            Exit Sub
        End If

        ' The same key built from the cash date tells whether the open conciliation is the current
        ' month; if not, the user must confirm and pass Seguro, and Anda becomes True.
        Dim dialo As String = Strings.Left(Dev_Mes(fechahoy.Month), 3).ToUpper & "-" & fechahoy.Year
        Dim Anda As Boolean = False
        Dim signum As String
        If dialo <> lblmoving.Text Then
            MsgBox("¡Esta Conciliación esta en un Mes distinto al Actual " & dialo & "!", MsgBoxStyle.Exclamation, "Conciliaciones Bancarias Históricas")
            Dim responMe As Short = MsgBox("¿Desea continuar con este ingreso o modificación?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Modificar o Registrar en Mes Histórico")
            ' MsgBox returns 7 for No.
            If responMe = 7 Then
                Exit Sub
            Else
                ' HRespA is cleared before Seguro, so only a True set during this call lets the
                ' historical change go ahead.
                HRespA = False : Seguro(83, "Ingresar o Editar Registro en conciliación de Mes anterior " & lblmoving.Text)
                If Not HRespA Then Exit Sub
                MsgBox("¡Estos cambios no afectarán el valor actual del Saldo de la Cuenta, solo afectarán la Conciliación!", MsgBoxStyle.Information, "Modificación Historica de Conciliación")
                ' With Anda True the movement touches only the conciliation: the insert path skips
                ' the source balances, and the edit path skips both the banco update and the
                ' source balances.
                Anda = True
            End If
        End If

        'Ok Fechas
        If lbltipoOpera.Text = "Ingreso (+)" Then
            signum = "+"
        Else
            signum = "-"
        End If

        Dim Radio1 As Integer = 0
        ' These five sources are treated as cash (Radio1 = 1); any other source skips the balance
        ' check and leaves the source balances alone.
        If cmbfrom.Text = "Caja Chica" Or cmbfrom.Text = "Valores Acumulados" Or cmbfrom.Text = "T. Débito Acumulado" Or cmbfrom.Text = "T. Crédito Acumulado" Or cmbfrom.Text = "Cheques Acumulado" Then
            'Verificar Saldo Efectivo
            If lblmonecheck.Text = Mone1.ToString Then

                If CDbl(txtmontobs.Text) > CDbl(lblxy2.Text) Then
                    MsgBox("¡El monto en " & Mone1.ToString & " " & CDbl(txtmontobs.Text) & " es superior al saldo de Origen en " & Mone1.ToString & " " & CDbl(lblxy2.Text) & "!", MsgBoxStyle.Exclamation, "Error en los saldos")
                    Exit Sub
                End If

            ElseIf lblmonecheck.Text = Mone2.ToString Then

                If CDbl(txtmontobs.Text) > CDbl(lblxy3.Text) Then
                    MsgBox("¡El monto en " & Mone2.ToString & " " & CDbl(txtmontobs.Text) & " es superior al saldo de Origen en " & Mone2.ToString & " " & CDbl(lblxy3.Text) & "!", MsgBoxStyle.Exclamation, "Error en los saldos")
                    Exit Sub
                End If

            Else
                If CDbl(txtmontobs.Text) > CDbl(lblxy1.Text) Then
                    MsgBox("¡El monto en " & Mone.ToString & " " & CDbl(txtmontobs.Text) & " es superior al saldo de Origen en " & Mone.ToString & " " & CDbl(lblxy1.Text) & "!", MsgBoxStyle.Exclamation, "Error en los saldos")
                    Exit Sub
                End If
            End If
            Radio1 = 1 'Para Efectivo
        End If

        If isedit = 0 Then
            ' Descrilo tags the movement with its source. For example, Radio1 1 with "Caja Chica"
            ' gives "1CAJA", and "T. Débito Acumulado" gives "1T. D". A non-cash source starts
            ' with "0", so the prefix tests in the edit branch never match it.
            Dim Descrilo As String = Strings.Left(CStr(Radio1) + cmbfrom.Text.ToUpper, 5)
            'Guardar Datos

            If Guardar_Bancos_Moving(Val(lblidcuenta.Text), signum, CDbl(txtmontobs.Text), CStr(date2.Value), txtref.Text, cmbopera.Text, Anda, Descrilo) Then
                lblfinal.Text = "Agregado Registro (" & txtref.Text & ") por " & txtmontobs.Text & " " & lblmonecheck.Text
                ' The source moves opposite to the bank: an expense from the bank (signum "-") is
                ' recorded as an income to the source, with the history text worded from the
                ' source's side.
                If Anda = False Then
                    Dim histodelo As String = ""
                    Dim mesig As String = "-"
                    If signum = "-" Then
                        mesig = "+"
                        histodelo = "Ingreso por " & cmbopera.Text & " " & txtref.Text
                    Else
                        mesig = "-"
                        histodelo = "Egreso por " & cmbopera.Text & " " & txtref.Text
                    End If
                    If Radio1 = 1 Then
                        Dim Esnumero As Integer = 0
                        ' The source numbers used here are Valores 0, Caja 1, T. Débito 2, T.
                        ' Crédito 3 and Cheques 4.
                        If cmbfrom.Text = "Caja Chica" Then Esnumero = 1 Else If cmbfrom.Text = "Valores Acumulados" Then Esnumero = 0 Else If cmbfrom.Text = "T. Débito Acumulado" Then Esnumero = 2 Else If cmbfrom.Text = "T. Crédito Acumulado" Then Esnumero = 3 Else If cmbfrom.Text = "Cheques Acumulado" Then Esnumero = 4
                        'Actualizar Antecedente TotInicia
                        AfectarOrigenesefectivo(Esnumero, mesig, CDbl(txtmontobs.Text), lblmonecheck.Text, histodelo)
                    End If
                End If
                ' Inputs are cleared only after a successful save; on failure they stay so the
                ' user can retry.
                add_clear()
            Else
                lblfinal.Text = "No se pudo Agregar el Registro"
                MsgBox("¡Imposible Agregar!", MsgBoxStyle.Exclamation, " Error en proceso")
                Exit Sub
            End If
        Else
            If Anda = False Then
                ' Rebuilds the balance in one statement. The first assignment applies the old
                ' amount from txtmontobs.Tag with the old sign kept in lbltipoOpera.Tag, and the
                ' second applies the new amount with signum. Comma decimals are turned into dots,
                ' so a culture-formatted 1234,5 is written into the SQL as 1234.5.
                If Not CrearVarios("update banco set btotal=btotal" & lbltipoOpera.Tag & Replace(CDbl(txtmontobs.Tag), ",", ".") & ",btotal=btotal " & signum & Replace(CDbl(txtmontobs.Text), ",", ".") & " where bid ='" & Val(lblidcuenta.Text) & "';", 0) Then
                    MsgBox("Imposible Modificar este registro", MsgBoxStyle.Exclamation, "Error al Modificar")
                    Exit Sub
                Else
                    'Efectivo
                    Dim LastDe As String = Strings.Left(cmbfrom.Tag, 5)
                    ' cmbfrom.Tag and lbltipoOpera.Tag hold the source and sign of the movement as
                    ' it was before editing; add_clear empties lbltipoOpera.Tag afterwards.
                    Dim antes As String = lbltipoOpera.Tag
                    Dim histodelo As String = ""
                    ' Unlike the insert path, this history text follows the bank's own sign, not
                    ' the source's.
                    If signum = "-" Then
                        histodelo = "Egreso por " & cmbopera.Text & " " & txtref.Text
                    Else
                        histodelo = "Ingreso por " & cmbopera.Text & " " & txtref.Text
                    End If

                    Dim idx As Short = 0
                    If Strings.Left(LastDe, 5) = "1VALO" Then
                        idx = 1
                    ElseIf Strings.Left(LastDe, 5) = "1CAJA" Then
                        idx = 2
                    ElseIf Strings.Left(LastDe, 5) = "1T. D" Then
                        idx = 3
                    ElseIf Strings.Left(LastDe, 5) = "1T. C" Then
                        idx = 4
                    ElseIf Strings.Left(LastDe, 5) = "1CHEQ" Then
                        idx = 5
                    End If
                    ' idx 1..5 maps to the same source numbers as Esnumero on insert: Valores 0,
                    ' Caja 1, T. Débito 2, T. Crédito 3, Cheques 4. The source moved opposite to
                    ' the bank, with the sign kept in antes: the old amount is undone first, then
                    ' the new amount moves with mesig, opposite to the new bank sign.
                    If idx > 0 Then AfectarOrigenesefectivo(idx - 1, If(antes = "-", "+", "-"), CDbl(txtmontobs.Tag), lblmonecheck.Text, histodelo)
                    Dim mesig As String = If(signum = "-", "+", "-")
                    If idx = 1 Then
                        AfectarOrigenesefectivo(0, mesig, CDbl(txtmontobs.Text), lblmonecheck.Text, histodelo)
                    ElseIf idx = 2 Then
                        AfectarOrigenesefectivo(1, mesig, CDbl(txtmontobs.Text), lblmonecheck.Text, histodelo)
                    ElseIf idx = 3 Then
                        AfectarOrigenesefectivo(2, mesig, CDbl(txtmontobs.Text), lblmonecheck.Text, histodelo)
                    ElseIf idx = 4 Then
                        AfectarOrigenesefectivo(3, mesig, CDbl(txtmontobs.Text), lblmonecheck.Text, histodelo)
                    ElseIf idx = 5 Then
                        AfectarOrigenesefectivo(4, mesig, CDbl(txtmontobs.Text), lblmonecheck.Text, histodelo)
                    End If
                End If
            End If


            ' The grid row selected by slrow1 is updated in place. Columns 0 to 2 hold the date,
            ' concept and reference, 3 holds incomes, 4 holds expenses and 5 holds the sign, so
            ' exactly one of columns 3 and 4 keeps the amount and the other is set to 0.
            db2.Item(0, slrow1).Value = date2.Value
            db2.Item(1, slrow1).Value = cmbopera.Text
            db2.Item(2, slrow1).Value = txtref.Text

            Dim saldinielo As Double = 0
            If signum = "+" Then
                saldinielo = CDbl(db2.Item(3, slrow1).Value)
                db2.Item(3, slrow1).Value = txtmontobs.Text
                db2.Item(4, slrow1).Value = 0
            Else
                saldinielo = CDbl(db2.Item(4, slrow1).Value)
                db2.Item(3, slrow1).Value = 0
                db2.Item(4, slrow1).Value = txtmontobs.Text
            End If

            db2.Item(5, slrow1).Value = signum

            'Guardar La Conciliacion
            GuardarConcilia_loc(lblidcuenta.Text & lblmoving.Text, CDbl(txtsaldoinicia.Text))
        End If

        ' Both add and edit end here: CerrarLasAqui reloads the account and its conciliation, and
        ' ListarBancos refreshes the account list.
        CerrarLasAqui()
        ListarBancos()

    End Sub

    ''' <summary>
    ''' Chooses a slot in a 14-entry array from the source number and the currency. Source 1 uses
    ''' slots 0 to 2, source 2 uses 6 to 8, source 3 uses 9 to 11, and source 4 uses slot 12
    ''' whatever the currency. Any other number, including 0, uses 3 to 5. A currency matching none
    ''' of Mone, Mone1 or Mone2 leaves every slot at 0.
    ''' </summary>
    Function AfectarOrigenesefectivo(ilo As Integer, esimbolo As String, emonto As Double, emoneda As String, describelo As String) As Boolean

        Dim HVal As Double() = New Double(13) {}

        If ilo = 1 Then
            If emoneda = Mone.ToString Then
                HVal(0) = emonto
            ElseIf emoneda = Mone1.ToString Then
                HVal(1) = emonto
            ElseIf emoneda = Mone2.ToString Then
                HVal(2) = emonto
            End If
        ElseIf ilo = 2 Then
            If emoneda = Mone.ToString Then
                HVal(6) = emonto
            ElseIf emoneda = Mone1.ToString Then
                HVal(7) = emonto
            ElseIf emoneda = Mone2.ToString Then
                HVal(8) = emonto
            End If
        ElseIf ilo = 3 Then
            If emoneda = Mone.ToString Then
                HVal(9) = emonto
            ElseIf emoneda = Mone1.ToString Then
                HVal(10) = emonto
            ElseIf emoneda = Mone2.ToString Then
                HVal(11) = emonto
            End If
        ElseIf ilo = 4 Then
            HVal(12) = emonto
        Else
            If emoneda = Mone.ToString Then
                HVal(3) = emonto
            ElseIf emoneda = Mone1.ToString Then
                HVal(4) = emonto
            ElseIf emoneda = Mone2.ToString Then
                HVal(5) = emonto
            End If
        End If
    End Function

    ''' <summary>
    ''' Closes the add/edit panel, shrinks the top row back to 87 and re-enables the toolbars and
    ''' grids that were disabled while editing. It then clears the inputs and reloads the account
    ''' and the conciliation for the key made of the account id and the month label.
    ''' </summary>
    Sub CerrarLasAqui()
        Paneladd.Visible = False
        tbl1.RowStyles(0).Height = 87
        t1.Enabled = True
        t2.Enabled = True
        t3.Enabled = True
        t4.Enabled = True
        tladd.Enabled = True
        tlegreso.Enabled = True
        tlcedit.Enabled = True
        tlpcuenta.Enabled = True
        db1.Enabled = True
        db2.Enabled = True
        add_clear()
        FindBank(CInt(Val(lblidcuenta.Text)))
        BuscarConcilia(lblidcuenta.Text & lblmoving.Text)

    End Sub
    Sub add_clear()
        cmbopera.Text = ""
        txtref.Text = ""
        txtmontobs.Text = ""
        ' Resetting lbltipoOpera.Tag keeps an old sign from being used in a later edit.
        lbltipoOpera.Text = "No Definido"
        lbltipoOpera.Tag = ""
        date2.Focus()
    End Sub
    Private Sub btncanceladd_Click(sender As Object, e As EventArgs) Handles btncanceladd.Click
        CerrarLasAqui()
    End Sub
    Private Sub txtref_TextChanged(sender As Object, e As EventArgs) Handles txtref.TextChanged
        ' Only typing by the user updates the status line; programmatic changes such as those made
        ' by add_clear happen while the box is not focused and leave lblfinal alone.
        If txtref.Focused = True Then
            informoquehago()
        End If
    End Sub
    Sub informoquehago()
        ' The concept is cut to its first 8 characters to keep the status line short.
        lblfinal.Text = "Preparando ( " & lbltipoOpera.Text & " - " & Strings.Left(cmbopera.Text, 8) & "  - Ref # " & txtref.Text & ") ..."
    End Sub
    ''' <summary>
    ''' Imports a yearly history file named from the account number and the year of acfechas into
    ''' the current account. If that year's file does not exist, it tries up to 4 earlier years and
    ''' stops at the first one found. Each non-empty line is tab-separated as date, concept,
    ''' reference, amount and sign, and is saved as a historical movement with an empty source tag.
    ''' </summary>
    Private Function BuscarHistorico_Migrar(lom As Integer, acfechas As String) As Boolean
        Dim FichOrigen As Short
        Dim Linea As String
        Dim retiEsed As String()
        Dim ConteCorre As Integer
        Dim ConteLineas As Integer
        Dim yearcorrect As Integer = Val(CDate(eformatTime(acfechas)).Year)
        Dim Ruta As String = RutaMain.ToString & EmpFolder & "Servicios\" & lom & yearcorrect & ".bid"

        If Not My.Computer.FileSystem.FileExists(Ruta) Then
            Dim BuscoEn4 As Boolean = False
            For i As Integer = 1 To 4
                yearcorrect -= 1
                Ruta = RutaMain.ToString & EmpFolder & "Servicios\" & lom & yearcorrect & ".bid"
                If My.Computer.FileSystem.FileExists(Ruta) Then
                    BuscoEn4 = True
                    Exit For
                End If
            Next
            If BuscoEn4 = False Then
                Return False
            End If
        End If

        Try
            FichOrigen = FreeFile()
            FileOpen(FichOrigen, Ruta, OpenMode.Input, OpenAccess.[Default], OpenShare.[Default], -1)
            Do While Not (EOF(FichOrigen))

                retiEsed = New String(6) {}
                Linea = Trim(LineInput(FichOrigen))
                If Linea <> "" Then
                    retiEsed = Split(Linea, vbTab)
                    Dim cuafecha As Date = retiEsed(0)

                    If Guardar_Bancos_Moving(Val(lblidcuenta.Text), retiEsed(4), My_Formati(CDbl(retiEsed(3)), decTot, 1), retiEsed(0), retiEsed(2), retiEsed(1), True, "") Then
                        ConteCorre = ConteCorre + 1
                    End If

                    ConteLineas = ConteLineas + 1
                End If
            Loop
            FileClose(FichOrigen)

            ' The file is deleted only when every non-empty line was saved; a partial import or an
            ' exception keeps it and returns False.
            If ConteCorre = ConteLineas Then
                My.Computer.FileSystem.DeleteFile(Ruta)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            FileClose(FichOrigen)
            Return False
        End Try
    End Function

    Private Sub tldelete_Click(sender As Object, e As EventArgs) Handles tldelete.Click
        ' An enabled save button means the account is being edited, so deleting, printing and
        ' cheques are all blocked until that ends.
        If cmdsalvar.Enabled Then Exit Sub
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        Dim respon As Short = MsgBox("¿Desea Eliminar esta Cuenta " & txtnc.Text & ", " & txtbc.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Cuenta de " & txttitul.Text)
        If respon = 7 Then
            Exit Sub
        Else
            HRespA = False
            Seguro(72, "Eliminar Cuenta # " & txtnc.Text & ", " & txtbc.Text & " " & txttitul.Text)
            ' Seguro must set HRespA to True for the deletion to go ahead; it was cleared just
            ' before the call.
            If HRespA = False Then Exit Sub

            If CrearVarios("DELETE FROM banco where bid ='" & Val(lblidcuenta.Text) & "';", 0) Then

                Dim fechahoy As Date = eformatTime(Main.lblfecaja.Text)
                ' After the banco row is removed, this walks back from the cash date through 49
                ' months (the current one plus 48 earlier ones), deleting each monthly
                ' conciliation file of the account that exists.
                For i As Int16 = 0 To 48
                    Dim mimescom As String = Strings.Left(Dev_Mes(fechahoy.Month), 3).ToUpper & "-" & fechahoy.Year
                    Dim rutado As String = modmain.RutaMain.ToString & modmain.EmpFolder & "Servicios\" & lblidcuenta.Text & mimescom & ".ban"
                    If My.Computer.FileSystem.FileExists(rutado) Then
                        My.Computer.FileSystem.DeleteFile(rutado)
                    End If
                    ' The month is stepped back one at a time, so the key built at the top of the
                    ' loop changes on each pass.
                    fechahoy = DateAdd(DateInterval.Month, -1, fechahoy).ToString
                Next

                BloqCta(False)
                Localclear()
                ListarBancos()
                TabControl1.SelectTab(0)
                lbldatoscuenta.Text = ""
                db2.Rows.Clear()
                MsgBox("¡Cuenta Eliminada Satisfactoriamente!", MsgBoxStyle.Information, "Cuenta Eliminada")
                db1.Focus()
            Else
                MsgBox("¡Petición no realizada!", MsgBoxStyle.Information, "Error al Eliminar")
            End If

        End If
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        ' Dispose after Close releases the form's resources right away.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmbopera_TextChanged(sender As Object, e As EventArgs) Handles cmbopera.TextChanged
        If cmbopera.Focused = True Then
            informoquehago()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnendoso.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        Dim imp As New OpcionPrint
        Dim arra(2) As String
        arra(0) = txtnc.Text
        arra(1) = txttitul.Text
        arra(2) = txtbc.Text
        ' Passes the account number, holder and bank as a three-element array, in that order.
        imp.MadeBankingData(True, 3, arra, False)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btncheq.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        ' Opens the cheque dialog modally with the account data and a zero amount; the account
        ' list and the account are reloaded afterwards, so balance changes made in the dialog are
        ' shown.
        tset_cheques.chequelon(0, Val(lblidcuenta.Text), txttitul.Text, txtnc.Text, txtbc.Text, "", "------>", CDbl(0), Main.lblfecaja.Text, nu1.Value, "", "")
        tset_cheques.ShowDialog()
        ListarBancos()
        FindBank(CInt(Val(lblidcuenta.Text)))
    End Sub
    ''' <summary>
    ''' Prints either the account list from db1 (i = 0) or the open conciliation from db2 (i = 1).
    ''' The alignment, width and total-row arrays are parallel, with one entry per printed column: 6
    ''' for the account list and 7 for the conciliation. Text is the footer row with the formatted
    ''' totals.
    ''' </summary>
    Sub imprimirtodos(i As Short, iNorma As Boolean)
        Dim aligned() As Integer, aligho() As Integer, cellhori() As Integer, cellveri() As Integer
        Dim Text As String()
        Dim cellwi() As Integer
        Dim oDoc As New OpcionPrint

        If i = 0 Then
            '#,Nombre,Ncta,BC,Monto,Moneda
            aligned = {0, 1, 2, 3, 4, 5}
            aligho = {150, 150, 100, 80, 150, 30}
            cellhori = {20, 160, 160, 110, 90, 160}
            cellveri = {0, 0, 1, 0, 0, 0}
            Text = {"", "Totales " & Mone.ToString, My_Formati(CDbl(lbltotalcuentas.Text), decTot, 1), "Cuentas Registradas ", lbltncuentas.Text, CStr(0)}
            cellwi = {100, 200, 150, 180, 30, 160}
            oDoc.MadeReportPrinted(iNorma, db1, db1.RowCount - 1, "Listado de Cuentas Bancarias", "", 7, 8, True, aligned, aligho, cellhori, cellveri, Text, cellwi, 0, False)

        ElseIf i = 1 Then
            '#,Concepto,Referencia,Ingresos,Egresos,Oper,Hidden,Saldo
            aligned = {0, 1, 2, 3, 4, 5, 6}
            aligho = {100, 200, 100, 100, 100, 40, 100}
            cellhori = {0, 80, 210, 110, 110, 110, 50}
            cellveri = {0, 0, 0, 1, 1, 0, 1}
            Text = {"", "", "Totales " & Mone.ToString, My_Formati(CDbl(lblp1.Text), decTot, 1), My_Formati(CDbl(lblp2.Text), decTot, 1), "", My_Formati(CDbl(lblp3.Text), decTot, 1)}
            cellwi = {50, 100, 210, 150, 110, 110, 50}
            oDoc.MadeReportPrinted(iNorma, db2, db2.RowCount - 1, "Conciliación Bancaria " & lblmoving.Text, lbldatoscuenta.Text, 7, 8, True, aligned, aligho, cellhori, cellveri, Text, cellwi, 0, False)

        End If

    End Sub


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        imprimirtodos(1, True)
    End Sub

    Private Sub ImprmirHistoricoDeCuentasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprmirHistoricoDeCuentasToolStripMenuItem.Click
        ' An empty account list prints nothing.
        If db1.Rows.Count = 0 Then Exit Sub
        imprimirtodos(0, True)
    End Sub

End Class
