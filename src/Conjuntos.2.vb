' Manages conjunto records on a form. The load handler and the search box list records, and
' FindConjuntos queries the conjunto table by id, dash-free tax id, exact name or name prefix,
' then copies the first matching row into the edit fields through Mi_CargaConjuntos.
' PrepararBalance then fills the balance boxes and ends in ElSaldoFinal. FindConjuntos and
' Mi_CargaConjuntos share the MyData table, so Mi_CargaConjuntos(True) is only valid after a fill
' that returned rows. The Get and Dev function pairs turn stored integer codes into combo box
' captions and back.
Partial Public Class Conjuntos
    Inherits System.Windows.Forms.Form

    Private Sub Conjuntos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the label colors and captions, adding the currency text Mone to each money caption. It
    ''' then pins the form to the top-left corner and lists records with an empty filter.
    ''' </summary>
    Private Sub Conjuntos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Label17.BackColor = MyColorDordaBex
        Me.Label14.BackColor = MyColorDordaBex
        Me.Label113.BackColor = MyColorDordaBex

        Me.Label22.Text = "Fondos " & Mone.ToString
        Me.Label26.Text = "Total Deuda por Recibos Pendientes " & Mone.ToString
        Me.Label40.Text = "Total Deuda por Contratos Pendientes " & Mone.ToString

        Me.Label31.Text = "T. Saldo Efectivo " & Mone.ToString
        Me.Label32.Text = "T. Saldo Otras Monedas "

        Me.Label10.Text = "T. Saldo Tarjetas " & Mone.ToString
        Me.Label33.Text = "T. Saldo Bancos " & Mone.ToString

        Me.Label12.Text = "T. Ctas. por Cobrar " & Mone.ToString
        Me.Label35.Text = "T. Ctas. por Pagar " & Mone.ToString

        Me.Label34.Text = "Total Saldo General "
        Me.Label36.Text = Mone.ToString

        Me.Location = New System.Drawing.Point(1, 1)

        ListarConjuntos("")
        Me.txtadminnow.Text = NombreEmpresa.ToString

    End Sub

    ''' <summary>
    ''' When truep is True, the text boxes become read-only and db1 is enabled; when it is False,
    ''' the text boxes are editable and db1 is disabled.
    ''' </summary>
    Private Sub Clientes_block(ByVal truep As Boolean)
        Me.txtnombre.ReadOnly = truep
        Me.txtrif.ReadOnly = truep
        Me.txtcity.ReadOnly = truep
        Me.txtestado.ReadOnly = truep
        Me.txtdir.ReadOnly = truep
        Me.txtmail.ReadOnly = truep
        Me.txtphone.ReadOnly = truep
        Me.TxtOtros.ReadOnly = truep
        Me.txtmaxpor.ReadOnly = truep
        Me.txtcash.ReadOnly = truep
        Me.txtsaldotrmoney.ReadOnly = truep
        Me.txtsaldocards.ReadOnly = truep
        Me.db1.Enabled = truep
        ' The flag is inverted so the two combo boxes are enabled exactly when the text boxes are
        ' editable.
        If truep Then
            truep = False
        Else
            truep = True
        End If
        Me.cmbtipo.Enabled = truep
        Me.cmbinteres.Enabled = truep


    End Sub

    ''' <summary>
    ''' Returns True only when a row is found and loaded. An empty bfind exits with the Boolean
    ''' default False before any connection is opened.
    ''' </summary>
    Friend Function FindConjuntos(ByVal bfind As String, ByVal buscaBy As Int16) As Boolean

        If bfind = "" Then
            Exit Function
        End If
        ' Dots and dashes are stripped only for the tax id search. This lets a tax id typed as
        ' "J-123.456-7" match cjrif with its dashes removed.
        bfind = Trim(bfind)
        If buscaBy = 1 Then
            bfind = Replace(bfind, ".", "")
            bfind = Replace(bfind, "-", "")
        End If

        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Function

        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim campoby As String = ""
        ' buscaBy 0 matches the id, 1 matches the tax id with dashes removed on the column side, 2
        ' matches the exact name and 3 matches a name prefix through LIKE. Any other value leaves
        ' campoby empty, so the whole table is selected.
        If buscaBy = 0 Then
            campoby = " where cjid =@bfind"
        ElseIf buscaBy = 1 Then
            campoby = " Where replace(cjrif,'-','') =@bfind"
        ElseIf buscaBy = 2 Then
            campoby = " where cjnombre =@bfind"
        ElseIf buscaBy = 3 Then
            campoby = " where cjnombre like concat(@bfind,'%')"
        End If

        MyCommand.CommandText = "select * FROM conjunto" & campoby & ";"
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@bfind", bfind)
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            ' The fields and balances are cleared before the row count is checked. A search that
            ' finds nothing or throws therefore leaves nothing from the previous record on the
            ' form.
            Mi_CargaConjuntos(False)
            PrepararBalance(0)
            HIs_estadisticasB(0)

            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Me.tlbancos.Enabled = False
                Me.tlfondos.Enabled = False
                Return False
            End If
            ' Only row 0 is loaded, so a prefix search that matches several records shows the
            ' first row returned.
            Mi_CargaConjuntos(True)
            CN_Close(CoN)

            ' GetTotFondos replaces the 0 that Mi_CargaConjuntos put in txttotfound. txtid now
            ' holds the found cjid, so a cjid of 7 passes 7 to this call and to the next two.
            Me.txttotfound.Text = GetTotFondos(Val(Me.txtid.Text))

            PrepararBalance(Val(Me.txtid.Text))

            Me.HIs_estadisticasB(Val(Me.txtid.Text))
            Me.tlbancos.Enabled = True
            Me.tlfondos.Enabled = True

            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Me.tlbancos.Enabled = False
            Me.tlfondos.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With okfind True, row 0 of MyData is copied into the fields, which needs at least one row.
    ''' With False, every field is reset to empty or zero, including the bank and account boxes that
    ''' the True branch leaves for PrepararBalance.
    ''' </summary>
    Private Sub Mi_CargaConjuntos(ByVal okfind As Boolean)
        If okfind Then
            Me.txtid.Text = Val(MyData.Rows(0)("cjid").ToString)
            Me.txtnombre.Text = MyData.Rows(0)("cjnombre").ToString.ToUpper
            Me.cmbtipo.Text = DeV_nameTipo(Val(MyData.Rows(0)("cjtipo").ToString))
            ' Dashes are removed so the shown tax id matches the form used by the tax id search.
            Me.txtrif.Text = Replace(MyData.Rows(0)("cjrif").ToString, "-", "")
            Me.txtcity.Text = MyData.Rows(0)("cjCity").ToString

            Me.txtestado.Text = MyData.Rows(0)("cjestado").ToString
            Me.txtdir.Text = MyData.Rows(0)("cjdireccion").ToString
            Me.txtmail.Text = MyData.Rows(0)("cjcorreo").ToString
            Me.txtphone.Text = MyData.Rows(0)("cjtelefono").ToString
            Me.TxtOtros.Text = MyData.Rows(0)("cjotros").ToString
            Me.cmbinteres.Text = GetInteres(Val(MyData.Rows(0)("cjinteres").ToString))
            Me.txtmaxpor.Text = Reemplazardecimales(MyData.Rows(0)("cjporint").ToString)

            Me.txttotfound.Text = 0


            Me.txtcash.Text = Reemplazardecimales(MyData.Rows(0)("cjsaldoefec").ToString)
            Me.txtsaldotrmoney.Text = Reemplazardecimales(MyData.Rows(0)("cjsaldotrmoney").ToString)
            Me.txtsaldocards.Text = Reemplazardecimales(MyData.Rows(0)("cjsaldocards").ToString)

            Me.lblsecuencias.Text = Val(MyData.Rows(0)("cjsecuencias").ToString)
            Me.lblalicuotas.Text = 0


        Else
            Me.txtid.Text = "0"
            Me.txtnombre.Text = ""
            Me.cmbtipo.Text = ""
            Me.txtrif.Text = ""
            Me.txtcity.Text = ""
            Me.txtestado.Text = ""
            Me.txtdir.Text = ""
            Me.txtmail.Text = ""
            Me.txtphone.Text = ""
            Me.TxtOtros.Text = ""
            Me.cmbinteres.Text = GetInteres(0)
            Me.txtmaxpor.Text = 0
            Me.txttotfound.Text = 0

            Me.txtcash.Text = 0
            Me.txtsaldotrmoney.Text = 0
            Me.txtsaldocards.Text = 0
            Me.txtsaldobancos.Text = 0
            Me.txtsaldoctasporcobrar.Text = 0
            Me.txtsaldoctasporpagar.Text = 0

            Me.lblalicuotas.Text = 0
            Me.lblsecuencias.Text = 0


        End If
    End Sub

    ''' <summary>
    ''' GetAdmin and DevAdmin are inverses for codes 1 and 2. Any other code maps to "El mismo
    ''' Conjunto", and any unknown caption maps back to 0.
    ''' </summary>
    Private Function GetAdmin(ByVal ilo As Integer) As String
        Select Case ilo
            Case 1
                Return "Administradora"
            Case 2
                Return "Administradora Global"
            Case Else
                Return "El mismo Conjunto"
        End Select
    End Function

    Private Function DevAdmin(ByVal ilo As String) As Integer
        Select Case (ilo)
            Case "Administradora"
                Return 1
            Case "Administradora Global"
                Return 2
        End Select
        Return 0

    End Function

    ''' <summary>
    ''' The interest captions must match the strings tested by GetInteres and DevInteres exactly,
    ''' because the combo boxes are set and read by their text.
    ''' </summary>
    Private Sub Add_nameTipo()
        Me.cmbtipo.Items.Clear()
        Me.cmbtipo.Items.Add("Complejo")
        Me.cmbtipo.Items.Add("C.Comercial")
        Me.cmbtipo.Items.Add("Edificio")
        Me.cmbtipo.Items.Add("Estacionamiento")
        Me.cmbtipo.Items.Add("Residencias")
        Me.cmbinteres.Items.Clear()
        Me.cmbinteres.Items.Add("No cobrar")
        Me.cmbinteres.Items.Add("Luego de 1 Recibo")
        Me.cmbinteres.Items.Add("Luego de 2 Recibo")
    End Sub

    Private Function GetInteres(ByVal ilo As Integer) As String
        Select Case ilo
            Case 1
                Return "Luego de 1 Recibo"
            Case 2
                Return "Luego de 2 Recibo"
            Case Else
                Return "No cobrar"
        End Select
    End Function

    ''' <summary>
    ''' For example, GetInteres(5) returns "No cobrar", which DevInteres turns into 0, so
    ''' out-of-range codes come back as 0.
    ''' </summary>
    Private Function DevInteres(ByVal ilo As String) As Integer
        Select Case (ilo)
            Case "Luego de 1 Recibo"
                Return 1
            Case "Luego de 2 Recibo"
                Return 2
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' An id of 0 zeros the six balance boxes instead of querying. In both branches ElSaldoFinal
    ''' runs last, after the boxes are set.
    ''' </summary>
    Sub PrepararBalance(ByVal idcjt As Integer)
        If idcjt = 0 Then
            Me.txtcash.Text = 0
            Me.txtsaldotrmoney.Text = 0
            Me.txtsaldocards.Text = 0
            Me.txtsaldobancos.Text = 0
            Me.txtsaldoctasporcobrar.Text = 0
            Me.txtsaldoctasporpagar.Text = 0

        Else
            ObtenerListaBancos(idcjt)
            ObtenerListaRecibosCondominioPorCobrar(idcjt)
            ObtenerListaRecibosContratosPorCobrar(idcjt)
            ' Receivables are Label39 plus lbldeuda read as numbers; for example, 150.5 and 49.5
            ' give 200, formatted with decTot. This line sits after the two receivable listings,
            ' and CDbl throws if either label holds non-numeric text.
            Me.txtsaldoctasporcobrar.Text = My_Formati(CDbl(Me.Label39.Text) + CDbl(Me.lbldeuda.Text), decTot, 1)
            ObtenerListaCtasPorPagarGastos(idcjt)
        End If
        ElSaldoFinal()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsearch.KeyPress
        ' Chr(13) is the Enter key. The grid takes focus only when the listing returned rows, so
        ' an empty result keeps the cursor in the search box.
        If e.KeyChar = Chr(13) Then
            ListarConjuntos(Me.txtsearch.Text)
            If db1.Rows.Count > 0 Then db1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Focus is set here rather than in Load because controls can only take focus once the form is
    ''' visible.
    ''' </summary>
    Private Sub Conjuntos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.txtsearch.Focus()
    End Sub
End Class
