' Manages the bank accounts of the current account set (IdCjtoActual) inside the Bancos form.
' ListarBancos fills grid db1 and totals balances per currency id. Selecting a row and pressing
' Enter or double-clicking calls FindBank, which loads that account into the edit fields and then
' moves the reconciliation view to the cash date's month. Shared state ties the handlers together:
' slrow tracks the chosen grid row, ToCrear holds the save mode (1 create, 2 edit, 0 idle),
' lblidcuenta.Text holds the loaded account id (0 means none), and lblmoving.Tag holds the
' reconciliation month being viewed.
Imports MySql.Data.MySqlClient

Partial Public Class Bancos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the columns on every call, then loads every account of the current set ordered by
    ''' bank name. Returns True only when at least one row was loaded; a failed connection, an empty
    ''' result or any exception returns False.
    ''' </summary>
    Friend Function ListarBancos() As Boolean
        db1.Rows.Clear()
        db1.Columns.Clear()


        ' Column order matters: laccion1 reads the account id from column index 5.
        db1.Columns.Add(0, "Banco")
        db1.Columns.Add(1, "Cuenta")
        db1.Columns.Add(2, "Saldo " & Mone.ToString)
        db1.Columns.Add(3, "Tipo")
        db1.Columns.Add(4, "Titular")
        db1.Columns.Add(5, "ID")
        db1.Columns.Add(6, "Moneda")
        db1.Columns.Add(7, "ID Cjto")

        db1.Columns(0).Width = 200
        db1.Columns(1).Width = 200
        db1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' Counters are reset before querying, so a failed or empty load shows zero accounts.
        lbltncuentas.Text = 0
        lbltotalcuentas.Text = 0
        lbldatoscuenta.Text = ""

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return False

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select bid, bcuenta, bbanco, btitular, btipo, btotal,bmoneid, bidcjto from banco where bidcjto=" & IdCjtoActual & " order by bbanco ASC; "

        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)

            Dim mm As Boolean
            mm = False

            If MyData.Rows.Count > 0 Then
                Dim Vmate As Double
                Dim i, lanm As Integer
                Dim c1 As Double
                ' Only indices 0 to 2 are used: 1 and 2 collect those currency ids, and 0 collects
                ' every other id, including rows whose bmoneid is blank, because Val gives 0.
                Dim Vmone(3) As Double
                Dim d1 As Integer
                lanm = MyData.Rows.Count - 1
                For i = 0 To lanm
                    c1 = 0
                    d1 = Val(MyData.Rows(i).Item("bmoneid").ToString)


                    ' A non-numeric btotal counts as 0 both in the totals and in the displayed
                    ' cell.
                    If IsNumeric(MyData.Rows(i).Item("btotal").ToString) Then
                        c1 = Math.Round(CDbl(Reemplazardecimales(MyData.Rows(i).Item("btotal").ToString)), decTot)
                    End If


                    ' Example: a row with currency 1 and total 100.5 and a row with currency 3 and
                    ' total 20 leave Vmone(1)=100.5 and Vmone(0)=20.
                    Select Case d1
                        Case 1
                            Vmone(1) += c1
                        Case 2
                            Vmone(2) += c1
                        Case Else
                            Vmone(0) += c1
                    End Select

                    db1.Rows.Add(MyData.Rows(i).Item("bbanco").ToString, MyData.Rows(i).Item("bcuenta").ToString.ToUpper, My_Formati(c1, decTot, 1), MyData.Rows(i).Item("btipo").ToString(), MyData.Rows(i).Item("btitular").ToString(), Val(MyData.Rows(i).Item("bid").ToString), DevMonedaSTR(Val(MyData.Rows(i).Item("bmoneid").ToString)), Val(MyData.Rows(i).Item("bidcjto").ToString))
                Next
                ' After the For loop, i is one past lanm, which equals the row count; three rows
                ' end with i=3.
                lbltncuentas.Text = i
                lbltotalcuentas.Text = My_Formati(Vmone(0), decTot, 1)

                lblb1.Text = My_Formati(Vmone(1), decTot, 1)
                lblb2.Text = My_Formati(Vmone(2), decTot, 1)

                ' The formatted label texts, not the raw sums, are passed with Vmone1 and Vmone2,
                ' and the two results are added to the currency-0 sum for the grand total.
                Vmate = PriceInDifMoneyUPS(lblb1.Text, Vmone1) + PriceInDifMoneyUPS(lblb2.Text, Vmone2)

                lblfulltotalall.Text = My_Formati(Vmone(0) + Vmate, decTot, 1)

                mm = True
            End If
            ' The connection is closed on both the success and the exception paths.
            CN_Close(CoN)
            Return mm
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The Click, CellClick and KeyUp handlers keep slrow on the current row, because laccion1
    ''' reads the row through slrow and not through CurrentRow.
    ''' </summary>
    Private Sub db1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellClick
        If db1.RowCount = 0 Then
            Exit Sub
        End If
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If db1.Rows.Count = 0 Then Exit Sub
        laccion1()
    End Sub
    ''' <summary>
    ''' Chr(13) is Enter, so Enter on the grid opens the account just like a double-click.
    ''' </summary>
    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If e.KeyChar = Chr(13) Then
            If db1.Rows.Count = 0 Then Exit Sub
            laccion1()
        End If
    End Sub
    ''' <summary>
    ''' Loads the account whose id is in column 5 of row slrow. On success it switches to tab 1 and
    ''' enables editing; otherwise it returns to tab 0.
    ''' </summary>
    Private Sub laccion1()
        If FindBank(db1.Item(5, slrow).Value) = True Then
            TabControl1.SelectTab(1)
            tledit.Enabled = True
        Else
            TabControl1.SelectTab(0)
            tledit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' An id of 0 exits with the default False before any query, leaving the fields untouched. If
    ''' no row matches, the form is cleared through Localclear. On success it fills the fields,
    ''' enables tledit, tldelete and tbl1, and closes the connection before BuscarHistorico_Migrar
    ''' and LeerConcilia(3) run.
    ''' </summary>
    Public Function FindBank(ByVal bfind As Integer) As Boolean

        If bfind = 0 Then
            Exit Function
        End If

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return False

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select * from banco where bid='" & bfind & "';"

        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                Localclear()
                CN_Close(CoN)
                Return False
            End If
            lblidcuenta.Text = Val(MyData.Rows(0).Item("bID").ToString)
            txtnc.Text = MyData.Rows(0).Item("bcuenta").ToString.ToUpper
            txtbc.Text = MyData.Rows(0).Item("bbanco").ToString.ToUpper
            txttipo.Text = MyData.Rows(0).Item("btipo").ToString.ToUpper
            txttitul.Text = MyData.Rows(0).Item("btitular").ToString.ToUpper
            ' The balance passes through Reemplazardecimales before formatting to decTot decimals,
            ' the same path ListarBancos uses.
            txtdisponible.Text = My_Formati(Reemplazardecimales(MyData.Rows(0).Item("btotal").ToString), decTot, 1)
            txtobserva.Text = MyData.Rows(0).Item("botros").ToString
            nu1.Value = Val(MyData.Rows(0).Item("blineas").ToString)
            cmbmoneda.Text = DevMonedaSTR(Val(MyData.Rows(0).Item("bmoneid").ToString))
            lbldatoscuenta.Text = "Cuenta " & txtbc.Text & " " & txttipo.Text & " " & txtnc.Text
            ' The stored integer is assigned directly as a CheckState: 0 Unchecked, 1 Checked, 2
            ' Indeterminate.
            chkins1.CheckState = Val(MyData.Rows(0).Item("instru1").ToString)
            chkins2.CheckState = Val(MyData.Rows(0).Item("instru2").ToString)
            chkins3.CheckState = Val(MyData.Rows(0).Item("instru3").ToString)
            chkinst4.CheckState = Val(MyData.Rows(0).Item("instru4").ToString)

            Label25.Text = "Saldo Actual " & cmbmoneda.Text
            lblsaldoin.Text = "Saldo Inicial " & cmbmoneda.Text
            lblmonecheck.Text = cmbmoneda.Text

            tledit.Enabled = True
            tldelete.Enabled = True
            tbl1.Enabled = True
            CN_Close(CoN)
            ' The connection is already closed here, so the calls that follow run on their own
            ' connections.
            BuscarHistorico_Migrar(lblidcuenta.Text, Main.lblfecaja.Text)
            LeerConcilia(3)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Any click or key on db2 with rows present records slrow1 and enables tleditc and tlcremove.
    ''' </summary>
    Private Sub db2_Click(sender As Object, e As EventArgs) Handles db2.Click
        If db2.Rows.Count = 0 Then Exit Sub
        slrow1 = db2.CurrentRow.Index
        laccion2()
    End Sub

    Private Sub db2_KeyUp(sender As Object, e As KeyEventArgs) Handles db2.KeyUp
        If db2.Rows.Count = 0 Then Exit Sub
        slrow1 = db2.CurrentRow.Index
        laccion2()
    End Sub
    Private Sub laccion2()
        If db2.Rows.Count = 0 Then Exit Sub
        tleditc.Enabled = True
        tlcremove.Enabled = True
    End Sub
    ''' <summary>
    ''' Puts the form in a blank state with account id 0, which makes tledit_Click, tladd_Click and
    ''' LeerConcilia do nothing until an account is loaded.
    ''' </summary>
    Public Sub Localclear()
        lblidcuenta.Text = 0
        txtnc.Text = ""
        txtbc.Text = ""

        txttipo.Text = ""
        txttipo.Items.Clear()
        cmbmoneda.Text = Mone.ToString

        txttitul.Text = ""
        txtdisponible.Text = 0
        txtobserva.Text = ""
        nu1.Value = 1
        chkins1.CheckState = CheckState.Unchecked
        chkins2.CheckState = CheckState.Unchecked
        chkins3.CheckState = CheckState.Unchecked
        chkinst4.CheckState = CheckState.Unchecked

        lblmonecheck.Text = cmbmoneda.Text
        lblsaldoin.Text = "Saldo Inicial " & Mone.ToString
        Label25.Text = "Saldo Actual " & Mone.ToString
        lbldatoscuenta.Text = "Conciliación No especifica"
    End Sub
    ''' <summary>
    ''' Starts create mode. It is ignored while a save is pending (cmdsalvar enabled), so a create
    ''' cannot interrupt an edit in progress. The list and toolbar stay locked until save or cancel.
    ''' </summary>
    Private Sub button8_Click(sender As Object, e As EventArgs) Handles tlnuevo.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        db1.Enabled = False
        tbl1.Enabled = False
        tlnuevo.Enabled = False
        tledit.Enabled = False
        tldelete.Enabled = False
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Localclear()
        BloqCta(True)
        ' The type list must be refilled because Localclear empties it.
        txttipo.Items.Clear()
        txttipo.Items.Add(UCase("Corriente"))
        txttipo.Items.Add(UCase("Ahorro"))
        ToCrear = 1
        txtnc.Focus()
    End Sub

    ''' <summary>
    ''' Leaves create or edit mode. A loaded account is re-read from the database, which discards
    ''' unsaved edits; with id 0, for example after a cancelled create, the list tab is shown.
    ''' </summary>
    Private Sub cmdcancel_Click(sender As Object, e As EventArgs) Handles cmdcancel.Click
        db1.Enabled = True
        tbl1.Enabled = True
        tlnuevo.Enabled = True
        tledit.Enabled = True
        tldelete.Enabled = True
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        BloqCta(False)
        If Val(lblidcuenta.Text) = 0 Then
            TabControl1.SelectTab(0)
        Else
            FindBank(Val(lblidcuenta.Text))
        End If
        ToCrear = 0
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure focuses its field and exits while the form stays
    ''' in edit mode. The account number needs at least 3 characters. A comparison with Nothing is
    ''' also true for an empty string.
    ''' </summary>
    Private Sub cmdsalvar_Click(sender As Object, e As EventArgs) Handles cmdsalvar.Click
        If txtnc.Text.Length < 3 Then
            MsgBox("¡Debe especificar un número de cuenta valido!", vbExclamation + vbOKOnly, "Datos incorrectos")
            txtnc.Focus()
            Exit Sub
        End If
        If txtbc.Text = Nothing Then
            MsgBox("¡Debe especificar el Nombre del Banco!", vbExclamation + vbOKOnly, "Datos incorrectos")
            txtbc.Focus()
            Exit Sub
        End If
        If txttipo.Text = Nothing Then
            MsgBox("¡Debe especificar el Tipo de Cuenta!", vbExclamation + vbOKOnly, "Datos incorrectos")
            txttipo.Focus()
            Exit Sub
        End If
        If txttitul.Text = Nothing Then
            MsgBox("¡Debe especificar el Nombre del Titular!", vbExclamation + vbOKOnly, "Datos incorrectos")
            txttitul.Focus()
            Exit Sub
        End If
        If IsNumeric(txtdisponible.Text) = False Then
            MsgBox("¡Debe especificar el Total Disponible de la cuenta!", vbExclamation + vbOKOnly, "Datos incorrectos")
            txtdisponible.Focus()
            Exit Sub
        End If

        If ToCrear = 1 Then
            ' The balance is parsed with CDbl, turned back into a string and has its commas
            ' replaced by dots, so SQL always gets a dot decimal. Under a comma culture, "1234,5"
            ' becomes "1234.5". New rows start with bcredito and bdebito at 0. On failure it exits
            ' and keeps edit mode.
            If CrearVarios("INSERT INTO banco(bcuenta,bbanco,btitular,btipo,btotal,bcredito,bdebito,botros,blineas,bmoneid,instru1,instru2,instru3,instru4,bidcjto) VALUES('" & MySqlHelper.EscapeString(txtnc.Text.ToUpper) & "','" & MySqlHelper.EscapeString(txtbc.Text.ToUpper) & "','" & MySqlHelper.EscapeString(txttitul.Text.ToUpper) & "','" & MySqlHelper.EscapeString(txttipo.Text) & "'," & Replace(CStr(CDbl(txtdisponible.Text)), ",", ".") & ",0,0,'" & MySqlHelper.EscapeString(txtobserva.Text.Replace("'", "")) & "'," & Val(nu1.Value) & "," & DevMonedaID(cmbmoneda.Text) & "," & chkins1.CheckState & "," & chkins2.CheckState & "," & chkins3.CheckState & "," & chkinst4.CheckState & "," & IdCjtoActual & ");", 0) = True Then
                MsgBox("¡Cuenta creada Satisfactoriamente!", vbInformation, "Mis Cuentas")
            Else
                MsgBox("Imposible Crear Nueva Cuenta", vbExclamation, "Error al Crear")
                Exit Sub
            End If
        ElseIf ToCrear = 2 Then
            ' Updates by the loaded id and also sets bidcjto to the current set, which moves the
            ' account into the set now open.
            If CrearVarios("update banco set bcuenta ='" & MySqlHelper.EscapeString(txtnc.Text.ToUpper) & "',bbanco='" & MySqlHelper.EscapeString(txtbc.Text.ToUpper) & "',btitular ='" & MySqlHelper.EscapeString(txttitul.Text.ToUpper) & "',btipo ='" & MySqlHelper.EscapeString(txttipo.Text) & "',botros ='" & MySqlHelper.EscapeString(txtobserva.Text) & "',blineas =" & Val(nu1.Value) & ",btotal = " & Replace(CStr(CDbl(txtdisponible.Text)), ",", ".") & ",bmoneid=" & DevMonedaID(cmbmoneda.Text) & ",instru1=" & chkins1.CheckState & ",instru2=" & chkins2.CheckState & ",instru3=" & chkins3.CheckState & ",instru4=" & chkinst4.CheckState & ",bidcjto=" & IdCjtoActual & " where bid=" & Val(lblidcuenta.Text) & ";", 0) = True Then
                MsgBox("¡Cuenta Modificada Satisfactoriamente!", vbInformation, "Mis Cuentas")
            Else
                MsgBox("Imposible Modificar esta Cuenta", vbExclamation, "Error al Modificar")
                Exit Sub
            End If
        End If
        ' Reached only after a successful save or when ToCrear is neither 1 nor 2. It unlocks the
        ' UI, refreshes the list, and reloads the account when one was being edited.
        db1.Enabled = True
        tbl1.Enabled = True
        tlnuevo.Enabled = True
        tledit.Enabled = True
        tldelete.Enabled = True
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        BloqCta(False)
        ListarBancos()
        If Val(lblidcuenta.Text) = 0 Then
            TabControl1.SelectTab(0)
        Else
            FindBank(Val(lblidcuenta.Text))
        End If
        ToCrear = 0
    End Sub

    ''' <summary>
    ''' Editing needs a loaded account and no pending save. Unlike create, it keeps the field values
    ''' already shown.
    ''' </summary>
    Private Sub tledit_Click(sender As Object, e As EventArgs) Handles tledit.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        db1.Enabled = False
        tbl1.Enabled = False
        tlnuevo.Enabled = False
        tledit.Enabled = False
        tldelete.Enabled = False
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        BloqCta(True)

        txttipo.Items.Clear()
        txttipo.Items.Add(UCase("Corriente"))
        txttipo.Items.Add(UCase("Ahorro"))

        ToCrear = 2
        txtnc.Focus()
    End Sub
    ''' <summary>
    ''' True unlocks the account fields for typing and False locks them.
    ''' </summary>
    Public Sub BloqCta(ByVal falsep As Boolean)
        txtnc.Enabled = falsep
        txtbc.Enabled = falsep
        txttipo.Enabled = falsep
        txttitul.Enabled = falsep
        txtobserva.Enabled = falsep
        txtdisponible.Enabled = falsep
        nu1.Enabled = falsep
        cmbmoneda.Enabled = falsep
        chkins1.Enabled = falsep
        chkins2.Enabled = falsep
        chkins3.Enabled = falsep
        chkinst4.Enabled = falsep
    End Sub

    ''' <summary>
    ''' Opens the entry panel as an income ("Ingreso (+)"), with isedit=0 and the date set to the
    ''' cash date. It disables the other controls and grows row 0 of tbl1 to 182 so the panel fits.
    ''' </summary>
    Private Sub tladd_Click(sender As Object, e As EventArgs) Handles tladd.Click
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        Paneladd.Visible = True
        Paneladd.Top = 62
        Paneladd.Left = 4
        t1.Enabled = False
        t2.Enabled = False
        t3.Enabled = False
        t4.Enabled = False
        tladd.Enabled = False
        tlegreso.Enabled = False
        tleditc.Enabled = False
        tlcremove.Enabled = False
        tlcedit.Enabled = False
        tlpcuenta.Enabled = False
        db1.Enabled = False
        db2.Enabled = False
        lbltipoOpera.Text = "Ingreso (+)"
        listarTRans(lbltipoOpera.Text)
        isedit = 0
        date2.Value = Main.lblfecaja.Text
        tbl1.RowStyles(0).Height = 182
        date2.Focus()
    End Sub
    ''' <summary>
    ''' Only the exact text "Ingreso (+)" gives the income operations and origins. Any other value
    ''' gives the outgoing list with a single destination.
    ''' </summary>
    Private Sub listarTRans(ByVal tipotra As String)
        cmbopera.Items.Clear()
        cmbfrom.Items.Clear()
        If tipotra = "Ingreso (+)" Then
            cmbopera.Items.Add("Corrección")
            cmbopera.Items.Add("Deposito")
            cmbopera.Items.Add("Transferencia")
            cmbopera.Items.Add("Intereses")
            cmbopera.Items.Add("Otro Ingreso")
            cmbopera.Items.Add("Reintegro")
            Label11.Text = "Origen"
            cmbfrom.Items.Add("Caja Chica")
            cmbfrom.Items.Add("Valores Acumulados")
            cmbfrom.Items.Add("No Especificado")
            cmbfrom.Items.Add("T. Débito Acumulado")
            cmbfrom.Items.Add("T. Crédito Acumulado")
            cmbfrom.Items.Add("Cheques Acumulado")
        Else
            cmbopera.Items.Add("Cargo")
            cmbopera.Items.Add("Cheque cobrado")
            cmbopera.Items.Add("Débito")
            cmbopera.Items.Add("Pago")
            cmbopera.Items.Add("Transferencia")
            cmbopera.Items.Add("Otra Salida")
            cmbopera.Items.Add("Retiro")
            cmbopera.Items.Add("Impuesto")
            Label11.Text = "Destino"
            cmbfrom.Items.Add("Cuenta Actual ")
            cmbfrom.Text = "Cuenta Actual"
        End If
    End Sub


    ''' <summary>
    ''' lug picks the month to show: 0 goes one month back, 1 goes one month forward, 2 goes twelve
    ''' months before the cash date, and 3 goes to the cash date's month. Any other value keeps the
    ''' current month. With account id 0 it exits, returning False without changes.
    ''' </summary>
    Friend Function LeerConcilia(ByVal lug As Integer) As Boolean
        If Val(lblidcuenta.Text) = 0 Then Exit Function
        Dim sdate1, MINDate, MAXDate As Date

        MINDate = eformatTime(Main.lblfecaja.Text)
        ' Before any navigation has happened the tag is empty, so the cash date is the starting
        ' month.
        If CStr(lblmoving.Tag) = Nothing Then
            MAXDate = eformatTime(Main.lblfecaja.Text)
        Else
            MAXDate = CDate(lblmoving.Tag)
        End If


        If lug = 0 Then
            MINDate = DateAdd(DateInterval.Month, -24, MAXDate).ToString
            If (MAXDate.Month = MINDate.Month And MINDate.Year = MAXDate.Year) Then
                Exit Function
            End If
            sdate1 = DateAdd(DateInterval.Month, -1, MAXDate).ToString
            MAXDate = sdate1
            lblmoving.Text = Strings.Left(Dev_Mes(MAXDate.Month), 3).ToUpper & "-" & MAXDate.Year

        ElseIf lug = 1 Then
            ' Going forward stops once the viewed month is the cash date's month, so it can never
            ' move past it.
            If (MAXDate.Month = MINDate.Month And MINDate.Year = MAXDate.Year) Then
                Exit Function
            End If
            sdate1 = DateAdd(DateInterval.Month, 1, MAXDate).ToString
            MAXDate = sdate1
            lblmoving.Text = Strings.Left(Dev_Mes(MAXDate.Month), 3).ToUpper & "-" & MAXDate.Year
        ElseIf lug = 2 Then
            MAXDate = DateAdd(DateInterval.Month, -12, MINDate).ToString
            lblmoving.Text = Strings.Left(Dev_Mes(MAXDate.Month), 3).ToUpper & "-" & MAXDate.Year
        ElseIf lug = 3 Then
            MAXDate = CDate(Main.lblfecaja.Text)
            lblmoving.Text = Strings.Left(Dev_Mes(MAXDate.Month), 3).ToUpper & "-" & MAXDate.Year
        End If
        ' The tag keeps the chosen month so the next step starts from it.
        lblmoving.Tag = MAXDate
        lblopcione.Text = "Conciliación Bancaria - " & lblmoving.Text


        ' Reconciliations are keyed by the account id followed by the month label; account 7 gives
        ' "7" followed by lblmoving.Text.
        If BuscarConcilia(lblidcuenta.Text & lblmoving.Text) = True Then

            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Requires a numeric initial balance and saves it under the same id-plus-month key that
    ''' LeerConcilia uses. Whether or not the save succeeds, it restores the controls and reloads
    ''' that month's reconciliation.
    ''' </summary>
    Private Sub tlcsave_Click(sender As Object, e As EventArgs) Handles tlcsave.Click
        If IsNumeric(txtsaldoinicia.Text) = False Then
            MsgBox("¡Debe especificar el Saldo Inicial del mes a la Cuenta a Conciliar!", vbExclamation + vbOKOnly, "Datos incompletos")
            Exit Sub
        End If
        If GuardarConcilia_loc(lblidcuenta.Text & lblmoving.Text, txtsaldoinicia.Text) = True Then
            MsgBox("¡Saldo Inicial Modificado Satisfactoriamente!", vbInformation, "Edición de Saldo Inicial " & Mone.ToString)
        End If
        txtsaldoinicia.Enabled = False
        t1.Enabled = True
        t2.Enabled = True
        t3.Enabled = True
        t4.Enabled = True
        tladd.Enabled = True

        tlegreso.Enabled = True
        tlcedit.Enabled = True
        tlcsave.Enabled = False
        tlccancel.Enabled = False
        tlpcuenta.Enabled = True
        db1.Enabled = True
        db2.Enabled = True
        BuscarConcilia(lblidcuenta.Text & lblmoving.Text)
    End Sub
End Class
