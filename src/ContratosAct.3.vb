' Saves, edits, deletes and renews rental contracts in the planalquila table from this form, and
' creates monthly installment receipts when a contract starts before the cash date in
' Main.lblfecaja. cmdsalvar_Click validates the form, then inserts (toacc 0) or updates (toacc 1)
' through CrearVarios, optionally calls SiGeneraRecibosDeuda, and finally updates the rented space
' through EditESpacios. cmdedit_Click sets toacc to 1 and unlocks the form, while cmdcancel_Click
' relocks it and resets toacc to 0. The lookup functions fill the tenant and space labels, whose
' ids and names are later written into the SQL text. The grid handlers keep the shared slrow index
' current so that laccion1 can open the chosen contract.
Imports MySql.Data.MySqlClient
Partial Public Class ContratosAct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check in this chain shows a message, focuses the control at fault and leaves without
    ''' saving. The contract must run from the first day of a month to the last day of a month, so
    ''' that it covers whole monthly installments.
    ''' </summary>
    Private Sub cmdsalvar_Click(sender As Object, e As EventArgs) Handles cmdsalvar.Click
        'valida cuota y guarda datos
        If cmbtipoinquilino.Text = "" Then
            MsgBox("¡Debe escoger el tipo de Inquilino Contratante!", MsgBoxStyle.Exclamation, "Falta el tipo de Inquilino")
            cmbtipoinquilino.Focus()
            Exit Sub
        End If
        If Val(lblidinquilino.Text) = 0 Then
            MsgBox("¡Es necesario definir un Inquilino para definir un contrato!", MsgBoxStyle.Exclamation, "Contrato sin vínculo a Inquilino")
            btnprop.Focus()
            Exit Sub
        End If
        If Val(lblidespacio.Text) = 0 Then
            MsgBox("¡Es necesario el Espacio que se alquilará en el contrato!", MsgBoxStyle.Exclamation, "Contrato sin vínculo a Espacios")
            btnespacios.Focus()
            Exit Sub
        End If
        If cmbcobra.Text = "" Then
            MsgBox("¡Debe definir un metodo de cobro!", MsgBoxStyle.Exclamation, "Falta el metodo de cobro")
            cmbcobra.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtvaloropor.Text) Then
            MsgBox("¡Debe definir el monto valor o Porcentaje del contrato!", MsgBoxStyle.Exclamation, "falta el monto del contrato")
            Exit Sub
        End If
        If txtdesde.Value.Day > 1 Then
            MsgBox("El Primer día debe ser -01-", MsgBoxStyle.Exclamation, "Fecha desde, Incorrecta")
            txtdesde.Focus()
            Exit Sub
        End If
        ' The day must equal the day of fin_del_Mes for the same date, which the message presents
        ' as the month's last day.
        If txthasta.Value.Day <> fin_del_Mes(txthasta.Value).Day Then
            MsgBox("El ultimo día del mes debería ser -" & fin_del_Mes(txthasta.Value).Day & "-", MsgBoxStyle.Exclamation, "Fecha hasta, Incorrecta")
            txthasta.Focus()
            Exit Sub
        End If
        ' Zero or fewer installments means the end month is before the start month.
        If Val(lblcuotas.Text) <= 0 Then
            MsgBox("¡No existen cuotas de cobro entre las fechas desde y hasta!", MsgBoxStyle.Exclamation, "Fechas Incorrectas, Sin cuotas")
            Exit Sub
        End If
        Dim SiNuevoRa As Boolean = False
        ' The prompt appears only while txtdesde is enabled, and cmdedit_Click disables it for
        ' contracts with debt and paid installments. A reply of 7 means No. Accepting a start
        ' before the cash date sets SiNuevoRa, which later triggers receipts for the months
        ' already elapsed.
        If txtdesde.Value < Main.lblfecaja.Text And txtdesde.Enabled = True Then
            Dim fgb As Int16 = MsgBox("¡La fecha desde es inferior a la fecha actual!" & vbNewLine & "¿Desea permitir que esta sea la fecha de inicio de contrato? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Fecha desde, Incorrecta")
            If fgb = 7 Then
                txtdesde.Focus()
                Exit Sub
            End If
            SiNuevoRa = True
        End If
        Dim SiCompleto As Boolean = False
        'Guardando resultados
        If toacc = 0 Then
            ' In text fields, apostrophes are swapped for an acute accent so they cannot close the
            ' SQL string literal. The amount goes through CDbl, then its commas become dots so the
            ' SQL number uses a dot decimal separator. A new contract gets astatuscont 1, the
            ' installment count in adirect, and zero debt and payment fields. If CrearVarios
            ' fails, the method leaves with the form still open.
            If CrearVarios("insert into planalquila(atipoinq,aidinqui,anameinq,aidespacio,anamesp,adimensi,aidcjto,atipoalq,atipocobro,avalorporc,afechadesde,afechahasta,astatuscont,adirect,atotdeuda,aultimopag,afechaultpag,acheck,aotros) " &
                        "values(" & Val(DevTipoInquiINT(cmbtipoinquilino.Text)) & "," & Val(lblidinquilino.Text) & ",'" & Replace(lblnameinquilino.Text, "'", "´") & "'," & Val(lblidespacio.Text) & ",'" & Replace(lblespacio.Text, "'", "´") & "','" & Replace(lbldimenespacio.Text, "'", "´") & "'," & Val(lblidcjtoespacio.Text) & "," & chkrenueva.CheckState & "," & DevCobroINT(cmbcobra.Text) & "," & Replace(CDbl(txtvaloropor.Text), ",", ".") & ",'" & txtdesde.Value & "','" & txthasta.Text & "',1," & Val(lblcuotas.Text) & ",0,0,'',0,0);", 0) Then
                SiCompleto = True
                MsgBox("¡Contrato Creado Satisfactoriamente!", MsgBoxStyle.Information, "Contratos")
                ' The new contract is reloaded here. The receipt generation and EditESpacios below
                ' read the contract number from lblncontrato, not from nid.
                Dim nid As Integer = ObtenerUltimoIdCreado("planalquila", "acontid")
                FindContratos(nid)
            Else
                Exit Sub
            End If
        ElseIf toacc = 1 Then
            'mod
            If CrearVarios("Update planalquila Set atipoinq=" & Val(DevTipoInquiINT(cmbtipoinquilino.Text)) & ",aidinqui=" & Val(lblidinquilino.Text) & ",anameinq='" & Replace(lblnameinquilino.Text, "'", "´") & "',aidespacio=" & Val(lblidespacio.Text) & ",anamesp='" & Replace(lblespacio.Text, "'", "´") & "',adimensi='" & Replace(lbldimenespacio.Text, "'", "´") & "',aidcjto=" & Val(lblidcjtoespacio.Text) & ",atipoalq=" & chkrenueva.CheckState & ",atipocobro=" & DevCobroINT(cmbcobra.Text) & ",avalorporc=" & Replace(CDbl(txtvaloropor.Text), ",", ".") & ",afechadesde='" & txtdesde.Value & "',afechahasta='" & txthasta.Text & "',adirect=" & Val(lblcuotas.Text) & " where acontid=" & Val(lblncontrato.Text) & ";", 0) Then
                SiCompleto = True
                MsgBox("¡Contrato Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Contratos")
                FindContratos(Val(lblncontrato.Text))
            Else
                Exit Sub
            End If
        End If
        If SiNuevoRa = True Then
            ' SinResultados1 is reset here. SiGeneraRecibosDeuda raises it for each percentage
            ' month whose computed amount is zero, so the warning below counts only this run.
            SinResultados1 = 0
            SiGeneraRecibosDeuda(txtdesde.Value, txthasta.Value, Main.lblfecaja.Text, cmbcobra.Text, txtvaloropor.Text, Val(lblidcjtoespacio.Text), Val(lblncontrato.Text))
            ListarRecibosCuotas(Val(lblncontrato.Text))
            If SinResultados1 > 0 Then
                MsgBox("¡No se prepararon algunos Recibos porque no existen valores de comdominios anterior al mes registrado!", MsgBoxStyle.Exclamation, "No se realizaron " & SinResultados1 & " Procesos, por datos insuficientes")
            End If
        End If
        If SiCompleto = True Then
            ' The space is marked with status 1 plus the contract's dates, tenant, amount, billing
            ' method and installment count. Deletion calls the same method with 0 and empty
            ' values.
            EditESpacios(Val(lblidespacio.Text), 1, txtdesde.Value, txthasta.Value, DevTipoInquiINT(cmbtipoinquilino.Text), Val(lblidinquilino.Text), lblnameinquilino.Text, txtvaloropor.Text, DevCobroINT(cmbcobra.Text), Val(lblncontrato.Text), Val(lblcuotas.Text))
        End If
        Contratos_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        ListarContratos("")
    End Sub
    ''' <summary>
    ''' Creates one receipt per month from fdesde through the month of fhoy and skips months after
    ''' fhasta. Months that already have an hcuotas row for this contract are also skipped, so a
    ''' rerun does not duplicate them. Returns how many receipts CrearReciboCuota reported as
    ''' created.
    ''' </summary>
    Friend Function SiGeneraRecibosDeuda(ByVal fdesde As Date, ByVal fhasta As Date, ByVal fhoy As Date, ByVal tipocobro As String, ByVal elmontol As Double, ByVal idctoespacio As Integer, ByVal ncontratol As Integer) As Integer
        Dim festATE As Date = fdesde
        Dim fs2 As Date = fhoy
        Dim ContadorSi As Integer = 0
        Dim cuotas As Integer = 0
        ' Counting month boundaries from the day before the start also includes the start month. A
        ' start on the first of month 1 with fhoy in month 3 gives 3, covering months 1, 2 and 3.
        cuotas = DateDiff("M", festATE.AddDays(-1), fs2)
        If cuotas > 0 Then
            ' The period key is a two-digit month, a dash and the year, for example "03-" followed
            ' by the year. This is the same text looked up in hcuotas.hdata.
            Dim bFerg As String = Format(festATE.Month, "00") & "-" & festATE.Year
            Dim xta As Date = festATE
            For i As Integer = 0 To cuotas - 1
                If Get_DatosCuotasA(bFerg, ncontratol) = False Then
                    Dim VuteSi As Boolean = True
                    ' Months past the contract end are skipped, but the loop runs on through every
                    ' remaining month up to fhoy.
                    If xta > fhasta Then
                        VuteSi = False
                    End If
                    If VuteSi = True Then
                        'preparando calculo
                        'buscando valor a calcular, TotalReciboM y arrojarlo en ReciboM
                        Dim montol As Double = 0.0
                        ' Any billing method other than the exact text "Monto Fijo" is treated as
                        ' a percentage of the previous month's receipt total for the set
                        ' idctoespacio.
                        If tipocobro = "Monto Fijo" Then
                            montol = elmontol
                        Else
                            'buscando el valor en el mes anterior
                            Dim xta2 As Date = DateAdd(DateInterval.Month, -1, xta)
                            Dim bFerg2 As String = Format(xta2.Month, "00") & "-" & xta2.Year
                            Dim vaTotalReciboM As Double = ObtenerTotalReciboPer(bFerg2, idctoespacio)
                            ' For example, a previous total of 2000 and elmontol 5 give 100 before
                            ' My_Formati with decTot. A zero result is counted in SinResultados1
                            ' and creates no receipt.
                            montol = My_Formati(vaTotalReciboM * elmontol / 100, decTot, 0)
                            If montol = 0.0 Then SinResultados1 += 1
                        End If
                        If montol > 0 Then
                            ' Receipts are made only for positive amounts, so a fixed amount of 0
                            ' also produces none.
                            If CrearReciboCuota(ncontratol, bFerg, montol, 0.0, "", 0, "", idctoespacio, 0, Vmone1) Then ContadorSi += 1
                        End If


                    End If
                End If
                ' The next month is computed as festATE plus i+1 months rather than by stepping
                ' xta, so the day stays anchored to the start date.
                xta = DateAdd(DateInterval.Month, i + 1, festATE)
                bFerg = Format(xta.Month, "00") & "-" & xta.Year
            Next
        End If
        Return ContadorSi
    End Function
    ''' <summary>
    ''' Returns True when hcuotas already has a row for this period key and contract. An empty key,
    ''' a failed connection or a query error all yield False, the Boolean default. The caller reads
    ''' that as "no installment yet".
    ''' </summary>
    Friend Function Get_DatosCuotasA(ByVal bfind As String, ByVal ncontrato As Integer) As Boolean
        If bfind = "" Then
            Exit Function
        End If
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        ' This uses the shared MyData, MyCommand, MyAdapter and CoN, so calls must not overlap.
        ' The connection is closed on both the success and the error path.
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select hcontrato FROM hcuotas where hdata='" & bfind & "' and hcontrato=" & ncontrato & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            Dim SiCtrota As Boolean = False
            If MyData.Rows.Count > 0 Then
                SiCtrota = True
            End If
            CN_Close(CoN)
            Return SiCtrota
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same month count as SiGeneraRecibosDeuda, between txtdesde and txthasta. For
    ''' example, the first of month 1 to the last of month 12 gives 12, and a hasta before desde
    ''' gives zero or less.
    ''' </summary>
    Private Function Calcuotas() As Integer
        Dim festATE As Date = txtdesde.Value
        Dim fs2 As Date = txthasta.Value
        Dim cuotas As Integer = 0
        cuotas = DateDiff("M", festATE.AddDays(-1), fs2)
        Return cuotas
    End Function
    ''' <summary>
    ''' Relocks the form and resets toacc to 0, the insert mode.
    ''' </summary>
    Private Sub cmdcancel_Click(sender As Object, e As EventArgs) Handles cmdcancel.Click
        Contratos_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        toacc = 0
    End Sub
    ''' <summary>
    ''' Sets the new amount and period, writing both dates as dd/MM/yyyy text, and increments
    ''' astatuscont in the same statement. Returns False for contract 0 or when CrearVarios fails.
    ''' </summary>
    Friend Function RenovarContrato(ByVal ncontrato As Integer, ByVal fechadesde As Date, ByVal fechahasta As Date, ByVal nuevomonto As Double) As Boolean
        If ncontrato = 0 Then Exit Function
        If CrearVarios("Update planalquila Set avalorporc=" & Replace(nuevomonto, ",", ".") & ",afechadesde='" & Format(fechadesde, "dd/MM/yyyy") & "',afechahasta='" & Format(fechahasta, "dd/MM/yyyy") & "',astatuscont=astatuscont+1 where acontid=" & ncontrato & ";", 0) Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub cmdedit_Click(sender As Object, e As EventArgs) Handles cmdedit.Click
        ' An enabled save button means an edit is already in progress, and contract 0 means none
        ' is loaded.
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(lblncontrato.Text) = 0 Then Exit Sub
        Dim fgb As Integer = MsgBox("¿Desea Modificar los datos de este Contrato?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Contratos")
        If fgb = 7 Then
            Exit Sub
        End If
        ' HRespA is cleared before Seguro is called with code 24, and it must be True afterwards
        ' for the edit to go ahead.
        HRespA = False
        Seguro(24, "Modificar Datos del Contrato: " & lblncontrato.Text & "," & lblespacio.Text)
        If HRespA = False Then Exit Sub

        Contratos_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        ' Add_TipoInquilino and Add_Cobros refill the combos, so their current text is saved first
        ' and written back afterwards.
        Dim ab As String = cmbtipoinquilino.Text
        Add_TipoInquilino()
        cmbtipoinquilino.Text = ab
        ab = cmbcobra.Text
        Add_Cobros()
        cmbcobra.Text = ab
        toacc = 1
        ' When the contract has current debt and paid installments, the period and billing method
        ' are locked. This also suppresses the backdating prompt in cmdsalvar_Click.
        If lbldeudaactual.Text > 0 And lblcuotasp.Text > 0 Then
            txtdesde.Enabled = False
            txthasta.Enabled = False
            cmbcobra.Enabled = False
        End If
        cmbtipoinquilino.Focus()
    End Sub

    ''' <summary>
    ''' Uses the same guards and confirmation as cmdedit_Click, with Seguro code 25. After the row
    ''' is deleted, EditESpacios releases the space with status 0 and empty values, the list is
    ''' refreshed and the first tab is shown.
    ''' </summary>
    Private Sub cmdkill_Click(sender As Object, e As EventArgs) Handles cmdkill.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(lblncontrato.Text) = 0 Then Exit Sub
        Dim fgb As String = MsgBox("¿Desea Eliminar este Contrato (" & Strings.Left(lblncontrato.Text, 30) & "...?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Contratos")
        If fgb = 7 Then
            Exit Sub
        End If
        HRespA = False
        Seguro(25, "Eliminar Contrato " & lblncontrato.Text)
        If HRespA = False Then Exit Sub

        If CrearVarios("DELETE FROM planalquila where acontid=" & Val(lblncontrato.Text) & ";", 0) = True Then
            MsgBox("¡Contrato Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Contratos")
            EditESpacios(Val(lblidespacio.Text), 0, "", "", 0, 0, "", 0, 0, 0, 0)
            Mi_CargaContratos(False)
            ListarContratos("")
            tab2.SelectTab(0)
        Else
            MsgBox("¡Petición no realizada!", MsgBoxStyle.Information, "Error al Eliminar")
        End If
    End Sub

    Private Sub cmbtipoinquilino_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbtipoinquilino.KeyPress
        If e.KeyChar = Chr(13) Then
            btnprop.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the listarpropietarios dialog modally. Its option label depends on whether the type is
    ''' exactly "Inquilino", and any other type gets the owners label.
    ''' </summary>
    Private Sub btnprop_Click(sender As Object, e As EventArgs) Handles btnprop.Click
        If cmbtipoinquilino.Text = "" Then
            MsgBox("¡Debe seleccionar el tipo de Inquilino primero!", MsgBoxStyle.Exclamation, "No ha seleccionado el tipo de Inquilino")
            Exit Sub
        End If
        If cmbtipoinquilino.Text = "Inquilino" Then
            listarpropietarios.chkopcion.Text = "Agregar Resultados de Inquilinos a Contratos"
            listarpropietarios.ShowDialog()
        Else
            listarpropietarios.chkopcion.Text = "Agregar Resultados de Propietarios a Contratos"
            listarpropietarios.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Get_DataInquilinos returns a "|"-separated string read as id, tax id, name and owner id, so
    ''' at least four fields are expected. A positive owner id replaces the tenant id and marks the
    ''' tenant as Propietario. An id of 0 or an empty string gives False.
    ''' </summary>
    Friend Function RellenarInquilinos(ByVal idtal As Integer) As Boolean
        If idtal = 0 Then Exit Function
        Dim Encuentra As String = Get_DataInquilinos(idtal)
        If Encuentra <> "" Then
            Dim totasta() As String = Split(Encuentra, "|")
            lblidinquilino.Text = Val(totasta(0))
            lblrifinquilino.Text = totasta(1)
            lblnameinquilino.Text = totasta(2)
            If Val(totasta(3)) > 0 Then
                lblispropiet.Text = "Propietario"
                lblidinquilino.Text = Val(totasta(3))
            Else
                lblispropiet.Text = "No Propietario"
            End If
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Fills the tenant labels from a propietarios row, removing dashes from the tax id and
    ''' uppercasing the name. Returns False for id 0, a failed connection, no row or a query error.
    ''' </summary>
    Friend Function Get_DataPropietarios(ByVal bfind As Integer) As Boolean
        If bfind = 0 Then Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select pcid,pcnombre,pcrif,pcacuerdo FROM propietarios where pcid=" & bfind & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return False
            End If
            lblidinquilino.Text = Val(MyData.Rows(0).Item("pcid").ToString)
            lblrifinquilino.Text = Replace(MyData.Rows(0).Item("pcrif").ToString, "-", "")
            lblnameinquilino.Text = MyData.Rows(0).Item("pcnombre").ToString.ToUpper
            lblispropiet.Text = "Propietario"
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the space labels, including lblidcjtoespacio, whose receipt totals a percentage
    ''' contract later uses. Returns False for id 0, a failed connection, no row or a query error.
    ''' </summary>
    Friend Function Get_DataEspacios(ByVal bfind As Integer) As Boolean
        If bfind = 0 Then Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select enameesp,edimension,eidesp,eidcjto,enamecjto FROM espacios where eidesp=" & bfind & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return False
            End If
            lblespacio.Text = MyData.Rows(0).Item("enameesp").ToString
            lbldimenespacio.Text = MyData.Rows(0).Item("edimension").ToString
            lblidespacio.Text = Val(MyData.Rows(0).Item("eidesp").ToString)
            lblidcjtoespacio.Text = Val(MyData.Rows(0).Item("eidcjto").ToString)
            lblespaciocjto.Text = MyData.Rows(0).Item("enamecjto").ToString
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens EspaciosAl as an MDI child of Main with lblaccion set to 1. Focus moves to the next
    ''' field first, which is txtvaloropor when the dates are locked.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnespacios.Click
        EspaciosAl.MdiParent = Main
        EspaciosAl.lblaccion.Text = 1
        If txtdesde.Enabled = True Then
            txtdesde.Focus()
        Else
            txtvaloropor.Focus()
        End If
        EspaciosAl.Show()
        EspaciosAl.BringToFront()
    End Sub


    ''' <summary>
    ''' Only changes made while the combo has focus clear the chosen tenant, so text assigned from
    ''' code, as in cmdedit_Click, keeps it.
    ''' </summary>
    Private Sub cmbtipoinquilino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbtipoinquilino.SelectedIndexChanged
        If cmbtipoinquilino.Focused = False Then Exit Sub
        If Val(lblidinquilino.Text) > 0 Then
            lblidinquilino.Text = 0
            lblnameinquilino.Text = ""
            lblrifinquilino.Text = ""
            lblispropiet.Text = "No Propietario"
        End If
    End Sub

    ''' <summary>
    ''' Both separators pass through Cambiadecimales first. After that, only digits, backspace,
    ''' Enter and the two separators are kept, and any other key is blanked. Enter moves focus to
    ''' ToolStrip1.
    ''' </summary>
    Private Sub txtvaloropor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvaloropor.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            Case "0" To "9", Chr(8), Chr(13), ",", "."
            Case Else
                e.KeyChar = ""
        End Select
        If e.KeyChar = Chr(13) Then
            ToolStrip1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter steps through the form: from desde to hasta, from hasta to the billing method, and
    ''' from the billing method to the amount.
    ''' </summary>
    Private Sub txtdesde_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdesde.KeyPress
        If e.KeyChar = Chr(13) Then
            txthasta.Focus()
        End If
    End Sub

    Private Sub txthasta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthasta.KeyPress
        If e.KeyChar = Chr(13) Then
            cmbcobra.Focus()
        End If
    End Sub

    Private Sub cmbcobra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbcobra.KeyPress
        If e.KeyChar = Chr(13) Then
            txtvaloropor.Focus()
        End If
    End Sub

    ''''''grid
    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        ' slrow keeps the index of the current grid row after key or mouse moves, and laccion1
        ' reads it.
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_MouseUp(sender As Object, e As MouseEventArgs) Handles db1.MouseUp
        If db1.RowCount = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
    End Sub

    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If db1.Rows.Count = 0 Then Exit Sub
        laccion1()
    End Sub

    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If e.KeyChar = Chr(13) Then
            If db1.Rows.Count = 0 Then Exit Sub
            laccion1()
        End If
    End Sub
    ''' <summary>
    ''' Acts only when lblaccion is 0. Column 0 of row slrow is taken as the contract id, and tab 1
    ''' opens if FindContratos finds it.
    ''' </summary>
    Private Sub laccion1()
        If lblaccion.Text = 0 Then
            Dim ngd As Integer = db1.Item(0, slrow).Value
            If FindContratos(ngd) = True Then
                tab2.SelectTab(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the shared range Selinicio to Selfin and the count Selmax for the grid's selected rows,
    ''' and always sets Seldonde to 1. SelectedRows order follows how the user selected, so the ends
    ''' are swapped when needed: rows selected from 7 up to 3 give Selinicio 3, Selfin 7 and Selmax
    ''' 5. With no selection, all three are 0.
    ''' </summary>
    Private Function SeleccionarDocumentos(ByVal objtt As DataGridView) As Integer
        Selinicio = 0
        Selfin = 0
        Selmax = 0
        Seldonde = 1
        Dim filas As Integer = objtt.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If filas > 0 Then
            Dim primera As Integer = objtt.SelectedRows(0).Index.ToString
            Dim ultima As Integer = objtt.SelectedRows(filas - 1).Index.ToString
            If ultima < primera Then
                Selinicio = ultima
                Selfin = primera
            Else
                Selinicio = primera
                Selfin = ultima
            End If
            Selmax = filas
        End If
        Return Selmax
    End Function
    Private Sub dbrecip_KeyUp(sender As Object, e As KeyEventArgs) Handles DbRecip.KeyUp
        ' Recomputes the selection after each key release and passes its row count to
        ' BloquearoMostrar.
        BloquearoMostrar(SeleccionarDocumentos(DbRecip))
    End Sub


End Class
