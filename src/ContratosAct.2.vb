' Manages the rental contracts whose aidcjto equals IdCjtoActual. On load it clears the detail
' fields, lists those contracts in grid db1, then walks the grid to generate owed receipts and
' auto-renew expired contracts. FindContratos loads one contract into the form through
' Mi_CargaContratos, which reads the first row of the shared MyData table, so the query that fills
' MyData must run just before it. The Dev*STR and Dev*INT pairs turn stored numeric codes into
' combo and label texts and back, with unknown values falling back to code 0. cmdnew_Click and
' Contratos_block switch the form into editing a new contract, optionally prefilled from data held
' in solipata.
Imports System.Text

Partial Public Class ContratosAct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: Mi_CargaContratos(False) resets the detail fields before ListarContratos
    ''' fills db1, and GenerarDeudaderecibos must run last because it reads every grid row.
    ''' </summary>
    Private Sub Contratos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label14.BackColor = MyColorDordaBex
        Label17.BackColor = MyColorDordaBex
        Label113.BackColor = MyColorDordaBex

        Label11.Text = "T. Recibo " & Mone.ToString
        Label1.Text = "T. Pagado " & Mone.ToString
        Label13.Text = "Total Saldo " & Mone.ToString

        txtdrecib.Text = 0
        txtpagrecib.Text = 0
        txtsaldorecib.Text = 0

        lblperrecibo.Text = ""
        lbllastrecibo.Text = 0
        lbltasacambioroiginal.Text = 0

        Mi_CargaContratos(False)

        Me.Location = New Point(2, 2)

        ListarContratos("")
        GenerarDeudaderecibos()

    End Sub
    ''' <summary>
    ''' Rebuilds db1 and fills it with the contracts whose aidcjto equals IdCjtoActual, optionally
    ''' narrowed to spaces whose name starts with dinu. GenerarDeudaderecibos reads cells by index,
    ''' so it depends on the column order set here.
    ''' </summary>
    Private Sub ListarContratos(ByVal dinu As String)

        db1.Columns.Clear()

        db1.Columns.Add(0, "Nro. Contrato")
        db1.Columns.Add(1, "Espacio Alquilado")
        db1.Columns.Add(2, "Desde")
        db1.Columns.Add(3, "Hasta")
        db1.Columns.Add(4, "Status")
        db1.Columns.Add(5, "Tipo Alquiler")
        db1.Columns.Add(6, "Tipo Cobro")
        db1.Columns.Add(7, "Valor")
        db1.Columns.Add(8, "ID Cjto")
        db1.Columns.Add(9, "Autorenovar")

        db1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        db1.Columns(0).Width = 100
        db1.Columns(1).Width = 150
        db1.Columns(2).Width = 100

        ' Single quotes are removed because dinu is pasted into the SQL text. For example,
        ' "O'Neil" searches for names starting with "ONeil".
        dinu = Replace(dinu, "'", "")
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Exit Sub
        End If

        Try

            MyData = New DataTable()
            MyCommand.Connection = CoN

            Dim avgr As String

            ' avgr is never empty, so the where clause always limits the result to the current set
            ' and adds the name prefix only when dinu has text. For example, dinu "LOC" gives "
            ' where anamesp like 'LOC%' and  aidcjto=" followed by the id.
            avgr = " aidcjto=" & IdCjtoActual

            Dim avaw As String
            avaw = ""

            Dim havin As String

            havin = ""
            If dinu = "" Then
                havin = ""
            Else
                havin = "anamesp like '" & dinu & "%'"
            End If
            If havin = "" And avgr = "" Then
                avaw = ""
            ElseIf havin <> "" And avgr <> "" Then
                avaw = " where " & havin & " and " & avgr
            ElseIf havin <> "" And avgr = "" Then
                avaw = " where " & havin
            ElseIf havin = "" And avgr <> "" Then
                avaw = " where " & avgr
            End If

            MyCommand.CommandText = "select acontid,anamesp,afechadesde,afechahasta,atipoalq,atipocobro,avalorporc,aidcjto,acheck" & " from planalquila" & avaw & " order by anamesp asc;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)


            db1.Rows.Clear()


            ' On an empty result the grid keeps no rows, and only the label tells the user.
            If MyData.Rows.Count = 0 Then

                lblinmuebles.Text = "No se han encontrado Contratos vinculados"

            Else

                ' The status is computed from the dates against the cash date rather than read
                ' from the table, and the value passes through Reemplazardecimales before display.
                For F As Integer = 0 To MyData.Rows.Count - 1
                    ' Column 5 is always "Mensual", column 6 holds the DevCobroSTR text and column
                    ' 9 the automatic renewal flag atipoalq.
                    db1.Rows.Add(MyData.Rows(F).Item("acontid").ToString, MyData.Rows(F).Item("anamesp").ToString.ToUpper, MyData.Rows(F).Item("afechadesde").ToString.ToUpper, MyData.Rows(F).Item("afechahasta").ToString.ToUpper, DevStatusSTR(CDate(MyData.Rows(F).Item("afechadesde").ToString), CDate(MyData.Rows(F).Item("afechahasta").ToString)), "Mensual", DevCobroSTR(Val(MyData.Rows(F).Item("atipocobro").ToString.ToUpper)), Reemplazardecimales(MyData.Rows(F).Item("avalorporc").ToString), Val(MyData.Rows(F).Item("aidcjto").ToString), Val(MyData.Rows(F).Item("atipoalq").ToString))
                Next

                lblinmuebles.Text = "Contratos encontrados " & db1.RowCount
            End If

            ' The connection opened by ConectaLe is closed both here and in the catch.
            CN_Close(CoN)

        Catch ex As Exception

            lblinmuebles.Text = "¡Ha ocurrido un Error al listar los Contratos!"
            CN_Close(CoN)

        End Try

    End Sub

    ''' <summary>
    ''' For every grid row, asks SiGeneraRecibosDeuda for owed receipts up to the cash date. Expired
    ''' contracts marked for renewal are renewed, and receipts are then generated for the new
    ''' period. SinResultados1 is reset first so the warning at the end counts only this pass.
    ''' </summary>
    Private Sub GenerarDeudaderecibos()
        SinResultados1 = 0
        Dim nosepuede As Integer
        nosepuede = 0
        For F As Integer = 0 To db1.Rows.Count - 1
            nosepuede += SiGeneraRecibosDeuda(CDate(db1.Item(2, F).Value), CDate(db1.Item(3, F).Value), CDate(Main.lblfecaja.Text), db1.Item(6, F).Value, db1.Item(7, F).Value, Val(db1.Item(8, F).Value), Val(db1.Item(0, F).Value))

            ' Column 4 holds the text from DevStatusSTR and column 9 the atipoalq flag, so this
            ' test depends on the literal "Vencido" and on the automatic renewal being checked.
            If db1.Item(4, F).Value = "Vencido" And Val(db1.Item(9, F).Value) = 1 Then
                Dim fechita As Date
                Dim fechita2 As Date

                fechita = CDate(db1.Item(2, F).Value)
                fechita2 = CDate(db1.Item(3, F).Value)

                Dim difer As Integer
                difer = 0

                ' Subtracting a day from the start makes DateDiff, which counts month boundaries,
                ' include the first month. A period from the first day of a month to the last day
                ' of the third month then counts from the previous month's end, so difer is 3
                ' instead of 2.
                difer = DateDiff("M", fechita.AddDays(-1), fechita2)

                If difer > 0 Then
                    Dim nuefecha1 As Date
                    Dim nuefecha2 As Date

                    ' The new period starts the day after the expired end and lasts as many whole
                    ' months.
                    nuefecha1 = DateAdd(DateInterval.Day, 1, fechita2)
                    ' With difer 3, the new end is three months after the new start, less one day,
                    ' so the renewal covers exactly three whole months.
                    nuefecha2 = DateAdd(DateInterval.Month, difer, nuefecha1).AddDays(-1)
                    Dim renew As Boolean
                    renew = RenovarContrato(Val(db1.Item(0, F).Value), nuefecha1, nuefecha2, db1.Item(7, F).Value)
                    If renew Then
                        ' Receipts for the renewed period are requested only when RenovarContrato
                        ' reports success. The grid row keeps the old dates, so only this call
                        ' sees the new period.
                        SiGeneraRecibosDeuda(nuefecha1, nuefecha2, CDate(Main.lblfecaja.Text), db1.Item(6, F).Value, db1.Item(7, F).Value, Val(db1.Item(8, F).Value), Val(db1.Item(0, F).Value))
                    End If
                End If

            End If

        Next
        ' One summary message is shown after the loop instead of one per contract.
        If SinResultados1 > 0 Then
            MsgBox("¡No se prepararon algunos Recibos porque no existen valores de comdominios anterior al mes registrado!", MsgBoxStyle.Exclamation, "No se realizaron (" & SinResultados1 & ") Procesos, por datos insuficientes")
        End If

    End Sub

    ''' <summary>
    ''' Items are added in code order, so each combo index equals the number DevTipoInquiINT returns
    ''' for that text.
    ''' </summary>
    Private Sub Add_TipoInquilino()
        cmbtipoinquilino.Items.Clear()
        cmbtipoinquilino.Items.Add(DevTipoInquiSTR(0))
        cmbtipoinquilino.Items.Add(DevTipoInquiSTR(1))
    End Sub
    ''' <summary>
    ''' Code 1 maps to "Propietario", while 0 and any other number map to "Inquilino".
    ''' DevTipoInquiINT reverses this, with unknown text giving 0.
    ''' </summary>
    Public Function DevTipoInquiSTR(ByVal ilo As Integer) As String
        If ilo = 0 Then
            Return "Inquilino"
        ElseIf ilo = 1 Then
            Return "Propietario"
        Else
            Return "Inquilino"
        End If
    End Function
    Public Function DevTipoInquiINT(ByVal ilo As String) As Integer
        If ilo = "Inquilino" Then
            Return 0
        ElseIf ilo = "Propietario" Then
            Return 1
        Else
            Return 0
        End If
    End Function
    Private Sub Add_Cobros()
        cmbcobra.Items.Clear()
        cmbcobra.Items.Add(DevCobroSTR(0))
        cmbcobra.Items.Add(DevCobroSTR(1))
    End Sub
    ''' <summary>
    ''' Follows the same pattern: 1 is the percentage over the last condominium, while 0 and any
    ''' other number are a fixed amount. DevCobroINT turns unmatched text into 0.
    ''' </summary>
    Public Function DevCobroSTR(ByVal ilo As Integer) As String
        If ilo = 0 Then
            Return "Monto Fijo"
        ElseIf ilo = 1 Then
            Return "Porcentaje sobre ultimo condominio"
        Else
            Return "Monto Fijo"
        End If
    End Function
    Public Function DevCobroINT(ByVal ilo As String) As Integer
        If ilo = "Monto Fijo" Then
            Return 0
        ElseIf ilo = "Porcentaje sobre ultimo condominio" Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Compares the period with the cash date in Main.lblfecaja. "No Definido" appears only when
    ''' both ends equal that date, which is the state Mi_CargaContratos(False) leaves. A period
    ''' ending before it is "Vencido", and anything else, including one not yet started, is
    ''' "Vigente".
    ''' </summary>
    Public Function DevStatusSTR(ByVal fechaA As Date, ByVal fechab As Date) As String

        Dim fecha1 As Date
        fecha1 = CDate(Main.lblfecaja.Text)

        If (fechaA = fechab) And (fechaA = fecha1) Then
            Return "No Definido"
        ElseIf fecha1 > fechab Then
            Return "Vencido"
        Else
            Return "Vigente"
        End If
    End Function

    ''' <summary>
    ''' FindContratos tests the text produced here to choose an owner or a tenant lookup, so an
    ''' atipoinq of 1 leads to Get_DataPropietarios.
    ''' </summary>
    Public Function DevNroINquSTR(ByVal ilo As Integer) As String
        If ilo = 0 Then
            Return "No Propietario"
        ElseIf ilo = 1 Then
            Return "Propietario"
        Else
            Return "No Propietario"
        End If
    End Function
    Public Function DevNroINquINT(ByVal ilo As String) As Integer
        If ilo = "No Propietario" Then
            Return 0
        ElseIf ilo = "Propietario" Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Loads contract bfind into the form, together with its tenant or owner, space and receipts.
    ''' It returns True only when the row is found and no exception occurs, and a bfind of 0 returns
    ''' False without touching the form.
    ''' </summary>
    Friend Function FindContratos(ByVal bfind As Integer) As Boolean
        If bfind = 0 Then
            Exit Function
        End If
        ' bfind is an Integer, so these replacements act on its text form and convert back. The
        ' only visible effect is a dropped minus sign, turning -12 into 12.
        bfind = Replace(Trim(bfind), ".", "")
        bfind = Replace(bfind, "-", "")

        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Exit Function
        End If

        MyData = New DataTable()
        MyCommand.Connection = CoN
        Dim sel As String
        sel = " where acontid=" & Val(bfind)
        MyCommand.CommandText = "select * FROM planalquila" & sel & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)

            ' The form is cleared before the row count is checked, so a missing contract leaves a
            ' blank form and returns False.
            Mi_CargaContratos(False)

            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return False
            End If
            ' Must run while MyData still holds the fetched row, and the connection is closed
            ' before the follow-up lookups.
            Mi_CargaContratos(True)
            CN_Close(CoN)
            If lblispropiet.Text = "Propietario" Then
                Get_DataPropietarios(Val(lblidinquilino.Text))
            Else
                Dim resulti As String

                resulti = Get_DataInquilinos(Val(lblidinquilino.Text))

                If resulti <> "" Then
                    ' Padding with extra separators guarantees at least three parts even when
                    ' fields are missing. For example, "15|J1234" yields "15", "J1234", "" and
                    ' further empty parts.
                    Dim partes() As String = Split(resulti & "||||", "|")
                    lblidinquilino.Text = Val(partes(0))
                    lblrifinquilino.Text = Replace(partes(1), "-", "")
                    lblnameinquilino.Text = partes(2).ToUpper
                End If

            End If

            Get_DataEspacios(Val(lblidespacio.Text))

            ListarRecibosCuotas(Val(lblncontrato.Text))

            Return True

        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With okfind True, copies row 0 of the shared MyData into the detail controls; with False,
    ''' resets them to defaults and the cash date. The tenant RIF, tenant name and set name are left
    ''' blank for the caller to fill.
    ''' </summary>
    Private Sub Mi_CargaContratos(ByVal okfind As Boolean)

        If okfind Then
            ' The combos are refilled before their Text is set, so the assigned text matches an
            ' existing item.
            Add_TipoInquilino()
            Add_Cobros()

            cmbtipoinquilino.Text = DevTipoInquiSTR(Val(MyData.Rows(0).Item("atipoinq").ToString))

            lblidinquilino.Text = Val(MyData.Rows(0).Item("aidinqui").ToString)
            lblrifinquilino.Text = ""
            lblnameinquilino.Text = ""

            lblispropiet.Text = DevNroINquSTR(Val(MyData.Rows(0).Item("atipoinq").ToString))

            lblidespacio.Text = Val(MyData.Rows(0).Item("aidespacio").ToString)
            lblespacio.Text = MyData.Rows(0).Item("anamesp").ToString
            lbldimenespacio.Text = MyData.Rows(0).Item("adimensi").ToString

            lblidcjtoespacio.Text = Val(MyData.Rows(0).Item("aidcjto").ToString)
            lblespaciocjto.Text = ""

            lblncontrato.Text = Val(MyData.Rows(0).Item("acontid").ToString)

            txtvaloropor.Text = CDbl(Reemplazardecimales(MyData.Rows(0).Item("avalorporc").ToString))

            ' The stored atipoalq number becomes the check state directly: 0 is unchecked and 1 is
            ' checked.
            chkrenueva.CheckState = Val(MyData.Rows(0).Item("atipoalq").ToString)
            cmbcobra.Text = DevCobroSTR(Val(MyData.Rows(0).Item("atipocobro").ToString))

            txtdesde.Value = CDate(MyData.Rows(0).Item("afechadesde").ToString)
            txthasta.Value = CDate(MyData.Rows(0).Item("afechahasta").ToString)

            lblstatuscontr.Text = DevStatusSTR(txtdesde.Value, txthasta.Value)

            lblcuotas.Text = Val(MyData.Rows(0).Item("adirect").ToString)
            lblcuotasp.Text = Val(MyData.Rows(0).Item("aotros").ToString)

            ' Money fields pass through Reemplazardecimales and are formatted with decTot
            ' decimals.
            lbldeudaactual.Text = My_Formati(Reemplazardecimales(MyData.Rows(0).Item("atotdeuda").ToString), decTot, 1)
            lbllastpay.Text = My_Formati(Reemplazardecimales(MyData.Rows(0).Item("aultimopag").ToString), decTot, 1)
            lblfechalastpag.Text = MyData.Rows(0).Item("afechaultpag").ToString

            lbllastrecibo.Text = Val(MyData.Rows(0).Item("acheck").ToString)

        Else

            cmbtipoinquilino.Text = DevTipoInquiSTR(0)
            lblrifinquilino.Text = ""
            lblnameinquilino.Text = ""
            lblidinquilino.Text = 0
            lblispropiet.Text = DevNroINquSTR(0)

            lblidespacio.Text = 0
            lblespacio.Text = ""
            lbldimenespacio.Text = ""
            lblidcjtoespacio.Text = 0
            lblespaciocjto.Text = ""

            lblncontrato.Text = 0
            txtvaloropor.Text = 0
            chkrenueva.CheckState = CheckState.Unchecked
            cmbcobra.Text = DevCobroSTR(0)

            ' Both dates equal the cash date here, which makes DevStatusSTR return "No Definido".
            txtdesde.Value = CDate(Main.lblfecaja.Text)
            txthasta.Value = CDate(Main.lblfecaja.Text)
            lblstatuscontr.Text = DevStatusSTR(txtdesde.Value, txthasta.Value)

            lblcuotas.Text = 0
            lblcuotasp.Text = 0

            lbldeudaactual.Text = 0
            lbllastpay.Text = 0
            lblfechalastpag.Text = ""

            lbllastrecibo.Text = 0
            ListarRecibosCuotas(0)
        End If
    End Sub

    ''' <summary>
    ''' An enabled save button means an edit is already open, so the click is ignored. After
    ''' confirmation the form is unlocked, cleared, given current-month dates and has its combos
    ''' filled.
    ''' </summary>
    Private Sub cmdnew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdnew.Click
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        Dim resp As Integer
        resp = MsgBox("¿Desea crear un nuevo Contrato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Contratos")
        If resp = MsgBoxResult.No Then
            Exit Sub
        End If
        Contratos_block(False)
        Mi_CargaContratos(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Add_TipoInquilino()
        Add_Cobros()
        prepararfechas()
        toacc = 0
        cmbtipoinquilino.Focus()

        If solipata.ToString <> "" Then
            'Existen Datos copiados de un modelo anterior de contrato, 
            resp = MsgBox("Existen Datos copiados de un modelo anterior de contrato, ¿Desea incluir esos datos en este nuevo contrato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Usar datos copiados del contrato anterior")
            If resp = MsgBoxResult.No Then
                ' Declining keeps solipata intact, so the same copied data is offered again on the
                ' next new contract.
                Exit Sub
            End If
            ' solipata holds nine "||"-separated fields in this order: tenant type text, tenant
            ' id, name, renewal state, charge type text, value, start, end and status.
            Dim resulti() As String = Split(solipata.ToString, "||")

            cmbtipoinquilino.Text = resulti(0)
            lblidinquilino.Text = Val(resulti(1))
            lblnameinquilino.Text = resulti(2)

            chkrenueva.CheckState = Val(resulti(3))

            cmbcobra.Text = resulti(4)
            txtvaloropor.Text = resulti(5)

            txtdesde.Value = CDate(resulti(6))
            txthasta.Text = CDate(resulti(7))
            lblstatuscontr.Text = resulti(8)

            ' Runs the btnespacios click handler, since none of the copied fields identifies a
            ' space.
            btnespacios.PerformClick()

            ' Emptying solipata lets the copied data be used only once.
            solipata.Length = 0
            lblcuotas.Text = Calcuotas()
        End If
    End Sub

    ''' <summary>
    ''' Sets the period to the whole month of the cash date. For a text in "dd/mm/yyyy" form, Mid
    ''' from position 4 keeps "mm/yyyy", so prefixing "01/" gives the first day, and fin_del_Mes
    ''' supplies the last.
    ''' </summary>
    Public Sub prepararfechas()
        Dim fecha1 As Date

        fecha1 = CDate(Main.lblfecaja.Text)
        txtdesde.Value = CDate("01/" & Mid(Main.lblfecaja.Text, 4))

        txthasta.Value = fin_del_Mes(txtdesde.Value)

    End Sub

    ''' <summary>
    ''' truep True locks the form for browsing: the value is read-only, the grid is enabled and the
    ''' editing controls are disabled. False does the reverse, enabling those controls and disabling
    ''' the grid.
    ''' </summary>
    Private Sub Contratos_block(ByVal truep As Boolean)

        txtvaloropor.ReadOnly = truep
        db1.Enabled = truep

        If Not truep Then
            truep = True
        Else
            truep = False
        End If

        cmbtipoinquilino.Enabled = truep
        btnprop.Enabled = truep
        btnespacios.Enabled = truep
        chkrenueva.Enabled = truep
        cmbcobra.Enabled = truep
        txtdesde.Enabled = truep
        txthasta.Enabled = truep

    End Sub

End Class
