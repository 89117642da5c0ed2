' Manages the installment (receipt) side of the rental contract form: it loads a contract's
' installments from hcuotas into the DbRecip grid, totals them, and enables or disables the
' receipt actions according to how many rows are selected. An installment total can be edited
' through a sequence: tleditrecibo opens the edit mode, the text boxes recompute the balance as
' the user types, and tlsaverecibo writes the row named by lblncontrato and lbllastrecibo and then
' reloads the grid. The grid is the only source for the totals labels, so every change ends by
' refilling it or by calling SumarLosRecibos. PrepararContratos adds one month's charge to the
' debt of each active contract in a group, and the renewal and copy handlers take their data from
' the form's current contract.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports ComEspInteinerCmXL5st
Imports MySql.Data.MySqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class ContratosAct
    Inherits System.Windows.Forms.Form

    Private Sub dbrecip_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DbRecip.MouseUp
        ' SeleccionarDocumentos receives the grid and returns an integer. BloquearoMostrar treats
        ' that integer as a selection count: exactly 1, more than 1, or anything else.
        BloquearoMostrar(SeleccionarDocumentos(DbRecip))
    End Sub
    ''' <summary>
    ''' Puts the receipt panel into one of three states from the count icon1, always through
    ''' ILockarecibol first. Only a single selection fills the fields and enables the
    ''' payment-methods button. A multiple selection keeps paying and deleting available. A count of
    ''' 0 or less disables both.
    ''' </summary>
    Private Sub BloquearoMostrar(ByVal icon1 As Int32)
        Dim bandera As Boolean = False

        If icon1 = 1 Then 'seleecion unica
            bandera = True
            ILockarecibol(True)
            ' Copies the selected row's total, paid, remaining, exchange rate, period and
            ' installment number. The number in lbllastrecibo later decides which hcuotas row
            ' tlsaverecibo updates.
            txtdrecib.Text = DbRecip.Item(3, Selinicio).Value
            txtpagrecib.Text = DbRecip.Item(4, Selinicio).Value
            txtsaldorecib.Text = DbRecip.Item(5, Selinicio).Value
            lbltasacambioroiginal.Text = DbRecip.Item(9, Selinicio).Value
            lblperrecibo.Text = DbRecip.Item(2, Selinicio).Value
            lbllastrecibo.Text = DbRecip.Item(1, Selinicio).Value
            lblselos.Text = "Unica"
            tlmedios.Enabled = True
            tlkillrecip.Enabled = True
        ElseIf icon1 > 1 Then
            ILockarecibol(False)
            tlpagar.Enabled = True
            txtdrecib.Text = 0
            txtpagrecib.Text = 0
            txtsaldorecib.Text = 0
            lbltasacambioroiginal.Text = 0
            lblperrecibo.Text = ""
            lbllastrecibo.Text = 0
            lblselos.Text = "Multiple"
            tlmedios.Enabled = False
            tlkillrecip.Enabled = True
        Else
            ILockarecibol(False)
            txtdrecib.Text = 0
            txtpagrecib.Text = 0
            txtsaldorecib.Text = 0
            lbltasacambioroiginal.Text = 0
            lblperrecibo.Text = ""
            lbllastrecibo.Text = 0
            lblselos.Text = "Ninguna"
            tlmedios.Enabled = False
            tlkillrecip.Enabled = False
        End If
    End Sub

    Private Sub txtdesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdesde.ValueChanged
        ' Returns early unless the control has focus, so code that sets dates while loading a
        ' contract does not recompute lblcuotas. Only a user edit triggers Calcuotas.
        If txtdesde.Focused = False Then
            Exit Sub
        End If
        lblcuotas.Text = Calcuotas()
    End Sub

    Private Sub txthasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txthasta.ValueChanged
        If txthasta.Focused = False Then
            Exit Sub
        End If
        lblcuotas.Text = Calcuotas()
    End Sub

    Private Sub cmbcobra_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcobra.SelectedIndexChanged
        If cmbcobra.Focused = False Then
            Exit Sub
        End If
        ' Only this exact combo text switches the unit label to a percent sign. Any other charge
        ' mode shows the currency symbol from Mone.
        If cmbcobra.Text = "Porcentaje sobre ultimo condominio" Then
            lblsimbolo.Text = "%"
        Else
            lblsimbolo.Text = Mone.ToString
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid's 11 columns every time. Columns are addressed by index everywhere else,
    ''' such as 3, 4 and 5 for total, paid and remaining, and 9 for the rate, so their order must
    ''' not change. A contract number of 0 leaves the grid with headers only and totals of zero.
    ''' </summary>
    Private Sub ListarRecibosCuotas(ByVal ncontrato As Int32)
        DbRecip.Columns.Clear()
        DbRecip.Columns.Add(0, "Nro. Contrato")
        DbRecip.Columns.Add(1, "Nro Cuota")
        DbRecip.Columns.Add(2, "Periodo")
        DbRecip.Columns.Add(3, "Total Cuota " + Mone.ToString)
        DbRecip.Columns.Add(4, "Total Pagado " + Mone.ToString)
        DbRecip.Columns.Add(5, "Total Resta " + Mone.ToString)
        DbRecip.Columns.Add(6, "Código de Pago")
        DbRecip.Columns.Add(7, "Fecha de Pago")
        DbRecip.Columns.Add(8, "Forma de Pago")
        DbRecip.Columns.Add(9, "Tasa Cambio " + Mone.ToString)
        DbRecip.Columns.Add(10, "Valor Cuota en " + Mone1.ToString)
        DbRecip.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DbRecip.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DbRecip.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DbRecip.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DbRecip.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DbRecip.Columns(0).Width = 100
        DbRecip.Columns(1).Width = 100
        DbRecip.Columns(2).Width = 100
        DbRecip.Rows.Clear()
        LimpiarTotRecibos()
        If ncontrato = 0 Then
            Exit Sub
        End If
        If ConectaLe(modmain.Ser_localHost, modmain.UserD3xDRoot, modmain.PassD3xDRoot, modmain.DBGlobal) = False Then
            Exit Sub
        End If
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' Rows come back newest installment first, because the query orders them by hcuota
            ' descending.
            MyCommand.CommandText = "select hcontrato,hcuota,hdata,hmonto,hpagado,hdetallepag,hformapag,hfechapag,hconst,hmens,htasac from hcuotas where hcontrato=" + CStr(ncontrato) + " order by hcuota desc;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            DbRecip.Rows.Clear()
            lto1.Text = 0
            Dim tabt, tabp, taba, tabtasa, tabv As Double
            If MyData.Rows.Count > 0 Then
                For k As Int32 = 0 To MyData.Rows.Count - 1
                    ' Amounts pass through Reemplazardecimales before any arithmetic. The
                    ' remaining amount is computed here rather than read from the database.
                    tabt = Reemplazardecimales(MyData.Rows(k).Item("hmonto").ToString)
                    tabp = Reemplazardecimales(MyData.Rows(k).Item("hpagado").ToString)
                    taba = tabt - tabp
                    tabtasa = Reemplazardecimales(MyData.Rows(k).Item("htasac").ToString)
                    tabv = 0
                    ' The value in the second currency is total divided by rate. For example, a
                    ' total of 1000 at rate 4 gives 250. A rate of 0 or less shows 0 instead of
                    ' dividing.
                    If tabtasa > 0 Then
                        tabv = tabt / tabtasa
                    End If
                    DbRecip.Rows.Add(MyData.Rows(k).Item("hcontrato").ToString, MyData.Rows(k).Item("hcuota").ToString.ToUpper, MyData.Rows(k).Item("hdata").ToString.ToUpper, My_Formati(tabt, decTot, 1), My_Formati(tabp, decTot, 1), My_Formati(taba, decTot, 1), MyData.Rows(k).Item("hdetallepag").ToString.ToUpper, MyData.Rows(k).Item("hfechapag").ToString.ToUpper, amores.DevMedioPagoSTR(Val(MyData.Rows(k).Item("hformapag").ToString)), My_Formati(tabtasa, decTot, 1), My_Formati(tabv, decTot, 1))
                Next
                lto1.Text = DbRecip.RowCount
            End If
            SumarLosRecibos()
            CN_Close(CoN)
        Catch ex As Exception
            ' Any failure while querying or filling resets the totals labels and closes the
            ' connection, so the form shows zeros rather than partial sums.
            LimpiarTotRecibos()
            CN_Close(CoN)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Resets captions and counters, then calls SumarLosRecibos so lbldeudaactual is also refreshed
    ''' from whatever rows the grid holds. It ends by disabling the receipt actions.
    ''' </summary>
    Private Sub LimpiarTotRecibos()
        lt1.Text = "Recibos Encontrados"
        lt2.Text = "Total General " + Mone.ToString
        lt3.Text = "Total Pagado " + Mone.ToString
        lt4.Text = "Total Deuda " + Mone.ToString
        lto1.Text = 0
        lto2.Text = 0
        lto3.Text = 0
        lto4.Text = 0
        txtdrecib.Text = 0
        txtpagrecib.Text = 0
        txtsaldorecib.Text = 0
        lblperrecibo.Text = ""
        lbllastrecibo.Text = 0
        SumarLosRecibos()
        ILockarecibol(False)
    End Sub
    ''' <summary>
    ''' Sums the formatted text of columns 3 (total) and 4 (paid) across all grid rows. Cells that
    ''' are not numeric are skipped. The debt is the difference: totals of 1500 and 900 give 600,
    ''' which is written to both lto4 and lbldeudaactual.
    ''' </summary>
    Private Sub SumarLosRecibos()
        Dim i As Int32
        Dim w(3) As Double
        w(0) = 0 : w(1) = 0 : w(2) = 0
        For i = 0 To DbRecip.Rows.Count - 1
            If IsNumeric(DbRecip.Item(3, i).Value) Then
                w(0) += DbRecip.Item(3, i).Value
            End If
            If IsNumeric(DbRecip.Item(4, i).Value) Then
                w(1) += DbRecip.Item(4, i).Value
            End If
        Next
        lto2.Text = My_Formati(w(0), decTot, 1)
        lto3.Text = My_Formati(w(1), decTot, 1)
        lto4.Text = My_Formati(w(0) - w(1), decTot, 1)
        lbldeudaactual.Text = lto4.Text
    End Sub

#Region "RenovacionAlquileres"
    ' renovar contrato
    'inicio 8-04-2017
    Friend Function PrepararContratos(ByVal idcto As Int32, ByVal mescontrato As String, ByVal montovalor As Double) As Boolean
        ' sin hacge aptimizaciones de SQL
        If ConectaLe(modmain.Ser_localHost, modmain.UserD3xDRoot, modmain.PassD3xDRoot, modmain.DBGlobal) = False Then
            ' Leaving here returns the Boolean default, False, the same result as no active
            ' contracts.
            Exit Function
        End If
        Dim i As Int32
        Dim z As New DataGridView ' tabla temporal
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' Only contracts with astatuscont=1 in the group idcto are loaded. They are copied
            ' into z, whose column indexes the loop below relies on. Column 7 holds adirect and
            ' column 11 holds aotros.
            MyCommand.CommandText = "select acontid,aidespacio,atipoalq,atipocobro,avalorporc,afechadesde,afechahasta,adirect,atotdeuda,aultimopag,afechaultpag,aotros from planalquila where astatuscont=1 and aidcjto=" + CStr(idcto) + ";"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            z.Columns.Clear()
            z.Columns.Add(0, "Nro. Contrato")
            z.Columns.Add(1, "id espacio")
            z.Columns.Add(2, "tipoalquiler")
            z.Columns.Add(3, "tipocobro")
            z.Columns.Add(4, "Valor")
            z.Columns.Add(5, "desde")
            z.Columns.Add(6, "hasta")
            z.Columns.Add(7, "dictrices")
            z.Columns.Add(8, "deuda total")
            z.Columns.Add(9, "ultimo pago")
            z.Columns.Add(10, "fecha ultimo pago")
            z.Columns.Add(11, "cuotaspagadas")
            z.Rows.Clear()
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return False
            End If
            For i = 0 To MyData.Rows.Count - 1
                z.Rows.Add(MyData.Rows(i).Item("acontid").ToString, Val(MyData.Rows(i).Item("aidespacio").ToString), Val(MyData.Rows(i).Item("atipoalq").ToString), Val(MyData.Rows(i).Item("atipocobro").ToString), Reemplazardecimales(MyData.Rows(i).Item("avalorporc").ToString), MyData.Rows(i).Item("afechadesde").ToString, MyData.Rows(i).Item("afechahasta").ToString.ToUpper, Val(MyData.Rows(i).Item("adirect").ToString), Reemplazardecimales(MyData.Rows(i).Item("atotdeuda").ToString), Reemplazardecimales(MyData.Rows(i).Item("aultimopag").ToString), MyData.Rows(i).Item("afechaultpag").ToString, Val(MyData.Rows(i).Item("aotros").ToString))
            Next
            ' The connection is closed before any updates are issued. Each update goes through
            ' CrearVarios on its own.
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
        If MyData.Rows.Count = 0 Then
            Return False
        End If
        Dim reali As Int32 = 0
        For i = 0 To z.Rows.Count - 1
            Dim desdea As Date = z.Item(5, i).Value ' recibe el contrato
            Dim hastaa As Date = z.Item(6, i).Value
            ' The month string is converted implicitly to a Date, so it must parse as a date. A
            ' string that does not parse raises an error here, outside the Try block.
            Dim desdeb As Date = mescontrato ' recibe el mes que debe ser cruzado
            Dim tab As Boolean = False ' control
            Dim canti As Double = 0
            Dim strdetalle As String = ""
            ' Rental type 0 is charged only while column 11 is below column 7 and the month falls
            ' inside the contract's date range. Type 1 is charged for any month on or after the
            ' start, with no end check. Any other type is never charged.
            If Val(z.Item(2, i).Value) = 0 Then
                If Val(z.Item(11, i).Value) < Val(z.Item(7, i).Value) Then
                    If desdeb >= desdea And desdeb <= hastaa Then
                        tab = True
                    End If
                End If
            ElseIf Val(z.Item(2, i).Value) = 1 Then
                If desdeb >= desdea Then
                    tab = True
                End If
            End If
            Dim valo_x As Double = 0
            If IsNumeric(z.Item(4, i).Value) Then
                valo_x = z.Item(4, i).Value
            End If
            If Val(z.Item(3, i).Value) = 1 Then ' que 3=1 es porcentaje
                ' In percentage mode the charge is a share of montovalor. For example, montovalor
                ' 2000 with value 5 gives 100.
                canti = (montovalor * valo_x) / 100
            Else
                canti = valo_x
            End If
            If tab = True Then
                ' The formatted amount has its commas turned into dots so the SQL sees a decimal
                ' point. The debt is incremented in place, so calling this twice for the same
                ' month charges twice. reali counts only updates that CrearVarios reports as
                ' successful.
                If CrearVarios("Update planalquila Set atotdeuda=atotdeuda+" + Replace(My_Formati(canti, decTot, 0), ",", ".") + " where acontid=" + CStr(Val(z.Item(0, i).Value)) + ";", 0) Then
                    reali += 1
                End If
            End If
        Next
        ' Like the early returns with no active contract, False also means no debt was charged.
        Return reali > 0
    End Function
#End Region


    Private Sub tleditrecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tleditrecibo.Click
        Dim er As Int32
        er = MsgBox("¿Desea Modificar el monto total de esta Cuota?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Modificar Monto de cuota")
        ' 7 is the MsgBox result for No.
        If er = 7 Then
            Exit Sub
        End If
        ' HRespA is cleared before Seguro runs, so a True left over from an earlier authorization
        ' cannot open the edit mode.
        HRespA = False
        Seguro(28, "Modificar Total de Cuota del Contrato: " + lblncontrato.Text + "," + lblespacio.Text)
        If HRespA = True Then
            ILockarecibol(False)
            tlpagar.Enabled = False
            ' Disabling the grid freezes the selection, so lbllastrecibo still names the
            ' installment being edited when it is saved.
            DbRecip.Enabled = False
            tlsaverecibo.Enabled = True
            tlcancelrecibo.Enabled = True
            txtdrecib.ReadOnly = False
            txtdrecib.Focus()
            ' Rewrites the formatted amount as a plain number so the user edits, and tlsaverecibo
            ' parses, an unformatted value.
            txtdrecib.Text = CDbl(txtdrecib.Text)
            SumarLosRecibos()
        End If
    End Sub
    ''' <summary>
    ''' Enables or disables all receipt actions as one group, including the menu item for printing
    ''' the selected receipt.
    ''' </summary>
    Public Sub ILockarecibol(ByVal truep As Boolean)
        tlpagar.Enabled = truep
        tleditrecibo.Enabled = truep
        tlpdf1.Enabled = truep
        tlsend1.Enabled = truep
        tlpreview.Enabled = truep
        ImprimirReciboSeleccionadoToolStripMenuItem.Enabled = truep
    End Sub

    Private Sub tlsaverecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsaverecibo.Click
        If IsNumeric(txtdrecib.Text) = False Then
            MsgBox("Valor incorrecto en total deuda recibo", MsgBoxStyle.Exclamation, "Error en valor no numérico")
            Exit Sub
        End If
        If IsNumeric(txtpagrecib.Text) = False Then
            MsgBox("Valor incorrecto en Monto pagado de recibo", MsgBoxStyle.Exclamation, "Error en valor no numérico")
            Exit Sub
        End If
        ' A new total below the amount already paid is rejected so no installment ends with a
        ' credit balance. For example, a total of 800 with 1000 paid is refused.
        If CDbl(txtdrecib.Text) < CDbl(txtpagrecib.Text) Then
            MsgBox("El monto total de la cuota supera el monto pagado", MsgBoxStyle.Exclamation, "No se permite saldo a Favor")
            Exit Sub
        End If
        ' Besides the new hmonto, the row's htasac is overwritten with the current rate Vmone1.
        ' The row is identified only by contract number and installment number.
        If CrearVarios("UPDATE hcuotas set hmonto=" + modmain.PrepararMontosDBLparaDB(CDbl(txtdrecib.Text)) + ",htasac=" + modmain.PrepararMontosDBLparaDB(Vmone1) + " where hcontrato=" + CStr(Val(lblncontrato.Text)) + " and hcuota=" + CStr(Val(lbllastrecibo.Text)) + ";", 0) Then
            MsgBox("¡Cuota modificada Satisfactriamente!", MsgBoxStyle.Information, "Cambio satisfactorio")
        End If

        ' The edit mode is closed whether or not the update succeeded. The reload then shows what
        ' the database actually holds.
        DbRecip.Enabled = True
        tlsaverecibo.Enabled = False
        tlcancelrecibo.Enabled = False
        txtdrecib.ReadOnly = True
        txtdrecib.Focus()
        ILockarecibol(False)
        tlpagar.Enabled = True
        ListarRecibosCuotas(CInt(Val(lblncontrato.Text)))
    End Sub

    Private Sub txtvaloropor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvaloropor.TextChanged

    End Sub
    Private Sub txtdrecib_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdrecib.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then
            ' Both decimal keys are replaced with the character code returned by Cambiadecimales.
            ' Afterwards only digits, backspace, Enter and the two decimal characters survive;
            ' anything else becomes Chr(0), which the TextBox ignores.
            e.KeyChar = Chr(Cambiadecimales(CStr(e.KeyChar)))
        End If
        Select Case e.KeyChar
            Case "0"c To "9"c, vbBack
            Case vbCr, ","c, "."c
            Case Else
                e.KeyChar = Chr(0)
        End Select
        If e.KeyChar = Chr(13) Then
            ' Enter moves to the paid field, so the total and payment can be typed in sequence.
            txtpagrecib.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the balance as total minus paid. Either box holding non-numeric text counts as 0,
    ''' so 1000 and 400 show 600, and 1000 with a blank payment shows 1000.
    ''' </summary>
    Public Sub CambiarMontol()
        Dim okel, mipago As Double
        okel = 0 : mipago = 0
        If IsNumeric(txtdrecib.Text) Then
            okel = CDbl(txtdrecib.Text)
        End If
        If IsNumeric(txtpagrecib.Text) Then
            mipago = CDbl(txtpagrecib.Text)
        End If
        txtsaldorecib.Text = My_Formati(okel - mipago, decTot, 1)

    End Sub
    Private Sub txtdrecib_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdrecib.TextChanged
        ' The focus check stops the fields filled by BloquearoMostrar and LimpiarTotRecibos from
        ' recalculating the balance. Only typing does.
        If txtdrecib.Focused = False Then
            Exit Sub
        End If
        CambiarMontol()
    End Sub

    Private Sub txtpagrecib_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpagrecib.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = Chr(Cambiadecimales(CStr(e.KeyChar)))
        End If
        Select Case e.KeyChar
            Case "0"c To "9"c, vbBack
            Case vbCr, ","c, "."c
            Case Else
                e.KeyChar = Chr(0)
        End Select
        If e.KeyChar = Chr(13) Then
            txtpagrecib.Focus()
        End If
    End Sub

    Private Sub txtpagrecib_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpagrecib.TextChanged
        If txtpagrecib.Focused = False Then
            Exit Sub
        End If
        CambiarMontol()
    End Sub

    Private Sub tlcancelrecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlcancelrecibo.Click
        ' Leaves edit mode without touching the database or reloading the grid. The text boxes
        ' keep whatever was typed until another row is selected.
        DbRecip.Enabled = True
        tlsaverecibo.Enabled = False
        tlcancelrecibo.Enabled = False
        txtdrecib.ReadOnly = True
        txtdrecib.Focus()
        ILockarecibol(False)
        tlpagar.Enabled = True
    End Sub

    Private Sub tlfinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlfinaliza.Click
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        If Val(lblncontrato.Text) = 0 Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Copying is refused while an unsaved edit is open (cmdsalvar enabled) or when no contract is
    ''' loaded.
    ''' </summary>
    Private Sub tlcopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlcopy.Click
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        If Val(lblncontrato.Text) = 0 Then
            Exit Sub
        End If
        solipata.Length = 0
        ' Packs the contract fields into solipata separated by "||". The order is: tenant type,
        ' tenant id, name, renewal flag, charge mode, value, start, end, status. The reader of
        ' solipata depends on that order. Single quotes in the name are replaced by an acute
        ' accent so the text carries none.
        solipata.Append(cmbtipoinquilino.Text + "||" + CStr(Val(lblidinquilino.Text)) + "||" + Replace(lblnameinquilino.Text, "'", "´") + "||" + CStr(chkrenueva.CheckState) + "||" + cmbcobra.Text + "||" + CStr(CDbl(txtvaloropor.Text)) + "||" + CStr(txtdesde.Value) + "||" + txthasta.Text + "||" + lblstatuscontr.Text)
        MsgBox("Datos copiados y a la espera para el nuevo contrato", MsgBoxStyle.Exclamation, "Datos copiados para nuevo contrato")
    End Sub

    Private Sub tlrenueva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlrenueva.Click
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        If Val(lblncontrato.Text) = 0 Then
            Exit Sub
        End If

        ' Renewal is allowed only for an expired contract that lacks the automatic-renewal flag.
        ' Contracts with the flag are expected to renew on their own path.
        If lblstatuscontr.Text <> "Vencido" Then
            MsgBox("¡No puede renovar un contrato que no esta vencido!", MsgBoxStyle.Exclamation, "Contrato en Vigencia")
            Exit Sub
        End If

        If lblstatuscontr.Text = "Vencido" And chkrenueva.CheckState = CheckState.Checked Then
            MsgBox("¡No puede renovar este contrato, tiene una clausula de Renovación Automatica!", MsgBoxStyle.Exclamation, "Contrato con renovación automatica")
            Exit Sub
        End If

        Dim er As Int32
        er = MsgBox("¿Desea Renovar el contrato actual?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Renovación de Contrato")
        If er = 7 Then
            Exit Sub
        End If
        HRespA = False
        ' sacar fechas
        RenovarC.lblforma.Text = cmbcobra.Text
        RenovarC.lblnameinquilino.Text = lblnameinquilino.Text
        RenovarC.Label24.Text = "Condiciones del Contrato # " + lblncontrato.Text
        RenovarC.txtvaloropor.Text = txtvaloropor.Text
        RenovarC.lblsimbolo.Text = lblsimbolo.Text
        Dim delvencido As Date = txtdesde.Value
        Dim nuevadesde As Date
        Dim nuevahasta As Date
        Dim vencidohasta As Date = txthasta.Value
        Dim totmeses As Int32 = 0
        ' Counts the month boundaries from the day before the start to the end. For example, a
        ' contract from 1 March to 28 February of the next year gives 12. The new period then
        ' starts on 1 March and ends on 28 February a year later.
        totmeses = DateDiff("M", delvencido.AddDays(-1), vencidohasta)
        nuevadesde = DateAdd(DateInterval.Day, 1, txthasta.Value)
        ' The new end is the day before the new start plus the same month count, so the renewal
        ' covers as many whole months.
        nuevahasta = DateAdd(DateInterval.Month, totmeses, nuevadesde).AddDays(-1)
        RenovarC.txtdesde.Value = nuevadesde
        RenovarC.txthasta.Value = nuevahasta
        RenovarC.txthasta.Focus()
        ' RenovarC is shown modally with the forms, amounts and proposed dates already filled in.
        ' This handler does nothing after the dialog closes.
        RenovarC.ShowDialog()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click, cmdexit.Click
        ' The form cannot be closed while cmdsalvar is enabled, which blocks exit with an edit
        ' still open.
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        Me.Close()
        Me.Dispose()
    End Sub
End Class
