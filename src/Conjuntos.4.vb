' Builds the statistics and balance summary for one condominium group on the Conjuntos form and
' restricts what the numeric fields accept. Several functions query MySQL through the shared
' MyCommand, MyAdapter and CoN objects and total the rows into labels and text boxes. Each query
' replaces the shared MyData table and ends by calling CN_Close(CoN). GetTotFondos and
' ObtenerListaBancos call ConectaLe first; the other query functions work with whatever connection
' CoN already holds. The balance text boxes are chained by Enter key presses, and ElSaldoFinal
' combines their values into lblsaldototal.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class Conjuntos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the unit count, debtor count and aliquot total for group lcjto, and returns True only
    ''' when at least one unit row exists. Example: aliquots 40, 35 and 24.5 give 99.5, so no
    ''' warning is shown. Debts of 0, 2.5 and 1 give one debtor, because a debt of exactly 1 is not
    ''' counted.
    ''' </summary>
    Friend Function HIs_estadisticasB(ByVal lcjto As Integer) As Boolean
        ' The labels are reset before the zero-id check, so an id of 0 leaves them at 0 and
        ' returns the default False.
        lblcuantos.Text = 0 : lblmorosos.Text = 0 : lblalicuotas.Text = 0
        If lcjto = 0 Then Exit Function
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select ialicuota,ideuda from inmuebles where idcondjunto=" & Val(lcjto) & ";"
            MyAdapter.SelectCommand = MyCommand : MyAdapter.Fill(MyData)

            Dim EncontroIna As Boolean = False
            Dim lTotA(6) As Double
            If MyData.Rows.Count > 0 Then
                For k As Integer = 0 To MyData.Rows.Count - 1
                    lTotA(0) = lTotA(0) + Reemplazardecimales(MyData.Rows(k)("ialicuota").ToString.ToUpper)
                    If Reemplazardecimales(MyData.Rows(k)("ideuda").ToString.ToUpper) > 1 Then lTotA(1) = lTotA(1) + 1
                Next
                EncontroIna = True
            End If
            ' lTotA has seven slots, but only slot 0 (the aliquot sum) and slot 1 (the debtor
            ' count) are filled.
            lblcuantos.Text = MyData.Rows.Count : lblmorosos.Text = lTotA(1) : lblalicuotas.Text = lTotA(0)
            ' Below 99 the header turns red with yellow text as a warning; otherwise it goes back
            ' to the grey "Estadísticas" caption.
            If lblalicuotas.Text < 99 Then
                Label13.Text = "Importante: El total de alicuotas no debe ser inferior a 99.99 %"
                Label13.ForeColor = Color.Yellow : Label13.BackColor = Color.Red
            Else
                Label13.Text = "Estadísticas" : Label13.ForeColor = Color.White : Label13.BackColor = Color.DimGray
            End If
            CN_Close(CoN)
            HIs_estadisticasB = EncontroIna
        Catch ex As Exception
            CN_Close(CoN)
            HIs_estadisticasB = False
        End Try
    End Function
    Private Sub cmbinteres_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbinteres.GotFocus
        ' The clipboard is emptied each time the interest combo gets focus, so a paste into it
        ' finds nothing.
        My.Computer.Clipboard.Clear()
    End Sub
    Private Sub cmbinteres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbinteres.KeyPress
        Select Case e.KeyChar
            ' Every key except Enter is swallowed, so the combo cannot be typed into; Enter moves
            ' on to txtmaxpor.
            Case Chr(Keys.Return) : Case Else : e.KeyChar = "" : End Select
        If e.KeyChar = Chr(Keys.Return) Then txtmaxpor.Focus()
    End Sub
    Private Sub txtmaxpor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmaxpor.KeyPress
        ' A typed period or comma is first passed through Cambiadecimales. The filter then lets
        ' through only digits, backspace (8), Enter (13) and the two separators.
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then ToolStrip1.Focus()
    End Sub
    ''' <summary>
    ''' Sums the accumulated amount of every fund row for group dinu. It returns 0 when the
    ''' connection cannot be opened, when dinu is 0, or when the query throws.
    ''' </summary>
    Private Function GetTotFondos(ByVal dinu As Integer) As Double
        GetTotFondos = 0
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        If dinu = 0 Then Exit Function
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN

            Dim cfnd As Double
            Dim p As String = ""
            p = " where fidcojto=" & dinu & ";"
            MyCommand.CommandText = "select facumulado from ifondos" & p
            MyAdapter.SelectCommand = MyCommand : MyAdapter.Fill(MyData) : cfnd = 0
            If MyData.Rows.Count > 0 Then
                For k As Integer = 0 To MyData.Rows.Count - 1
                    cfnd = cfnd + Reemplazardecimales(MyData.Rows(k)("facumulado").ToString)
                Next
            End If
            CN_Close(CoN) : GetTotFondos = cfnd
        Catch ex As Exception
            CN_Close(CoN) : GetTotFondos = 0
        End Try
    End Function
    Private Sub ExportarListadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarListadoToolStripMenuItem.Click
        ' An empty grid exports nothing and shows no dialog.
        If db1.Rows.Count = 0 Then Exit Sub
        Dim oSaveFD As New SaveFileDialog
        oSaveFD.Title = "Exportar Listado de Conjuntos"
        oSaveFD.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        ' Any exception during the dialog or the export is caught and its message is shown.
        Try
            If oSaveFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' ExportarReporteS writes db1 to the chosen path; its False result and any thrown
                ' exception get separate messages.
                If ExportarReporteS(db1, "Listado de Conjuntos", oSaveFD.FileName, "") = True Then
                    MsgBox("¡Listado Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
                Else
                    MsgBox("Imposible Exportar archivo", MsgBoxStyle.Exclamation, "No Encontrado")
                End If
            End If
        Catch ex As Exception
            MsgBox("Imposible Exportar archivo: " & ex.Message, MsgBoxStyle.Exclamation, "Exportar")
        End Try
    End Sub
    ''' <summary>
    ''' Same filter as txtmaxpor. Enter walks the chain cash → transfers → cards → banks →
    ''' receivables → payables → toolbar.
    ''' </summary>
    Private Sub txtcash_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcash.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then txtsaldotrmoney.Focus()
    End Sub
    Private Sub txtsaldotrmoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsaldotrmoney.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then txtsaldocards.Focus()
    End Sub
    Private Sub txtsaldocards_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsaldocards.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then txtsaldobancos.Focus()
    End Sub
    Private Sub txtsaldobancos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsaldobancos.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then txtsaldoctasporcobrar.Focus()
    End Sub
    Private Sub txtsaldoctasporcobrar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsaldoctasporcobrar.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then txtsaldoctasporpagar.Focus()
    End Sub
    Private Sub txtsaldoctasporpagar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsaldoctasporpagar.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "." : Case Else : e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then ToolStrip1.Focus()
    End Sub
    ''' <summary>
    ''' Non-numeric fields count as 0. The total is cash + banks + transfers + cards + receivables,
    ''' minus payables. Example: cash 100, banks 500, cards 50, receivables 200 and payables 150
    ''' give 700, formatted with decTot decimals.
    ''' </summary>
    Public Sub ElSaldoFinal()
        Dim vcas As Double = 0 : Dim vcbcos As Double = 0 : Dim vtrms As Double = 0 : Dim vtcards As Double = 0 : Dim vC3 As Double = 0 : Dim vD4 As Double = 0 : Dim vTotA As Double = 0
        If IsNumeric(txtcash.Text) = True Then vcas = txtcash.Text
        If IsNumeric(txtsaldotrmoney.Text) = True Then vtrms = txtsaldotrmoney.Text
        If IsNumeric(txtsaldocards.Text) = True Then vtcards = txtsaldocards.Text
        If IsNumeric(txtsaldobancos.Text) = True Then vcbcos = txtsaldobancos.Text
        If IsNumeric(txtsaldoctasporcobrar.Text) = True Then vC3 = txtsaldoctasporcobrar.Text
        If IsNumeric(txtsaldoctasporpagar.Text) = True Then vD4 = txtsaldoctasporpagar.Text


        vTotA = vcas + vcbcos + vtrms + vtcards + vC3
        lblsaldototal.Text = My_Formati(vTotA - vD4, decTot, 1)

    End Sub
    ''' <summary>
    ''' Only leaving the cash field or the payables field recalculates the final balance; the other
    ''' fields are picked up on the next recalculation.
    ''' </summary>
    Private Sub txtcash_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcash.LostFocus
        ElSaldoFinal()
    End Sub
    ''' <summary>
    ''' Bound to the payables field's LostFocus despite its method name.
    ''' </summary>
    Private Sub txtsaldomonedaex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsaldoctasporpagar.LostFocus
        ElSaldoFinal()
    End Sub
    ''' <summary>
    ''' Totals the bank balances of group conjuntID into txtsaldobancos. It returns True only when
    ''' bank rows exist; with no rows the text box keeps its previous value.
    ''' </summary>
    Friend Function ObtenerListaBancos(ByVal conjuntID As Integer) As Boolean
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        MyData = New DataTable : MyCommand.Connection = CoN
        MyCommand.CommandText = "select bid, bcuenta, bbanco, btitular, btipo, btotal, bidcjto" &
        " from banco where bidcjto=" & conjuntID & " order by bbanco ASC;"
        Try
            MyAdapter.SelectCommand = MyCommand : MyAdapter.Fill(MyData) : Dim vMoneT As Double = 0
            If MyData.Rows.Count > 0 Then
                For h As Integer = 0 To MyData.Rows.Count - 1
                    Dim VMonto As Double = 0
                    ' A non-numeric btotal adds 0. Each numeric total is rounded to decTot
                    ' decimals before it is added, so the sum is built from rounded values.
                    If IsNumeric(MyData.Rows(h)("btotal").ToString) = True Then VMonto = Math.Round(CDbl(Reemplazardecimales(MyData.Rows(h)("btotal").ToString)), decTot)
                    vMoneT = vMoneT + VMonto
                Next
                ' This box always shows two decimals, independent of decTot.
                txtsaldobancos.Text = Format(vMoneT, "#,##0.00")
                CN_Close(CoN)
                Return True
            End If
            CN_Close(CoN)
            Return False
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Counts the instalments of group lcjto that are not fully paid and sums what is still owed.
    ''' Example: amount 300 with 100 paid adds one receipt and 200; amount 150 with 150 paid is
    ''' skipped. It returns True whenever rows exist, even if none are outstanding.
    ''' </summary>
    Friend Function ObtenerListaRecibosContratosPorCobrar(ByVal lcjto As Integer) As Boolean
        Label37.Text = 0 : Label39.Text = 0
        If lcjto = 0 Then Exit Function

        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select hmonto,hpagado from hcuotas where hconst=" & Val(lcjto) & ";"
            MyAdapter.SelectCommand = MyCommand : MyAdapter.Fill(MyData)

            Dim EncontroIna As Boolean = False
            Dim lTotA(3) As Double
            If MyData.Rows.Count > 0 Then
                For k As Integer = 0 To MyData.Rows.Count - 1
                    Dim vMonto As Double = Reemplazardecimales(MyData.Rows(k)("hmonto").ToString.ToUpper)
                    Dim vPag As Double = Reemplazardecimales(MyData.Rows(k)("hpagado").ToString.ToUpper)
                    ' The outstanding amount is added only when paid < amount, so overpaid rows
                    ' never lower the total.
                    Dim vMontoNeto As Double = vMonto - vPag
                    If vPag < vMonto Then
                        lTotA(0) = lTotA(0) + 1 : lTotA(1) = lTotA(1) + vMontoNeto
                    End If
                Next
                EncontroIna = True
            Else
                EncontroIna = False
            End If
            Label37.Text = lTotA(0) : Label39.Text = My_Formati(lTotA(1), decTot, 1)
            CN_Close(CoN)
            ObtenerListaRecibosContratosPorCobrar = EncontroIna
        Catch ex As Exception
            CN_Close(CoN) : ObtenerListaRecibosContratosPorCobrar = False
        End Try
    End Function
    ''' <summary>
    ''' Puts the unpaid remainder of group lcjto's expenses into txtsaldoctasporpagar, the value
    ''' ElSaldoFinal subtracts. The box is reset to 0 first, so an id of 0 leaves it at 0.
    ''' </summary>
    Friend Function ObtenerListaCtasPorPagarGastos(ByVal lcjto As Integer) As Boolean
        txtsaldoctasporpagar.Text = 0
        If lcjto = 0 Then Exit Function
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' The SQL already keeps only rows with gpagado < gbtotalgen; the check in the loop
            ' repeats this on the converted values.
            MyCommand.CommandText = "select gbtotalgen,gpagado from listagastos where gidcjto=" & Val(lcjto) & " and gpagado < gbtotalgen order by gfecha Desc;"
            MyAdapter.SelectCommand = MyCommand : MyAdapter.Fill(MyData)

            Dim EncontroIna As Boolean = False
            Dim lTotA(3) As Double
            If MyData.Rows.Count > 0 Then
                For k As Integer = 0 To MyData.Rows.Count - 1
                    Dim vMonto As Double = Reemplazardecimales(MyData.Rows(k)("gbtotalgen").ToString.ToUpper)
                    Dim vPag As Double = Reemplazardecimales(MyData.Rows(k)("gpagado").ToString.ToUpper)
                    Dim vMontoNeto As Double = vMonto - vPag
                    If vPag < vMonto Then
                        lTotA(0) = lTotA(0) + 1 : lTotA(1) = lTotA(1) + vMontoNeto
                    End If
                Next
                EncontroIna = True
            Else
                EncontroIna = False
            End If
            txtsaldoctasporpagar.Text = My_Formati(lTotA(1), decTot, 1)
            CN_Close(CoN)
            ObtenerListaCtasPorPagarGastos = EncontroIna
        Catch ex As Exception
            CN_Close(CoN) : ObtenerListaCtasPorPagarGastos = False
        End Try
    End Function

    Private Sub tlfondos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlfondos.Click
        ' Ignored while the save button is enabled. The funds dialog needs a stored group id,
        ' which it receives through its lblidcjto label.
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(txtid.Text) = 0 Then MsgBox("¡Puede crear los fondos solo luego de haber creado y almacenado el conjunto!", MsgBoxStyle.Exclamation, "Los Fondos se crean al editar conjunto existente") : Exit Sub
        fondos.lblidcjto.Text = Val(txtid.Text) : fondos.ShowDialog()
        ' Runs after the modal dialog closes, so txttotfound reflects any fund changes made there.
        txttotfound.Text = GetTotFondos(CInt(Val(txtid.Text)))
    End Sub

    Private Sub tlbancos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbancos.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If cmdsalvar.Enabled = True Then Exit Sub
        ' The bank dialog is modal, so the final balance is recalculated only after it closes.
        Bancos.ShowDialog() : ElSaldoFinal()
    End Sub
    Private Sub cmdprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdprint.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(txtid.Text) = 0 Then MsgBox("¡Puede crear los fondos solo luego de haber creado y almacenado el conjunto!", MsgBoxStyle.Exclamation, "Los Fondos se crean al editar conjunto existente") : Exit Sub
        ' The stored group id reaches the balance report through its lblidconjunto label before
        ' the dialog opens.
        BalanceEmpresa.lblidconjunto.Text = Val(txtid.Text) : BalanceEmpresa.ShowDialog()
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
