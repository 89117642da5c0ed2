' Handles the monthly receipt screen for one set of properties (`IdCjtoActual`): it loads the
' set's data and a period header, lets the user add or update expense and income lines, and
' recomputes the totals. Every database method uses the same shared `CoN`, `MyCommand`,
' `MyAdapter` and `MyData`. Each one opens the connection with `ConectaLe`, fills `MyData` and
' closes it again with `CN_Close`, so these calls must run one after another and never overlap.
' The enabled state of `btnadd` marks editing mode: `cmdnew_Click` turns it on, a successful save
' turns it off, and loading a period is refused while it is on.
Imports ComEspInteinerCmXL5st
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Drawing.Text
Imports System.ComponentModel


Partial Public Class Recibos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills `cmbconceptos` with the concepts of type `idlo`, sorted by description, each shown as
    ''' "DESCRIPTION [id]". The combo is cleared only after `Fill` succeeds, so a failed query
    ''' leaves the previous items in place.
    ''' </summary>
    Private Sub ListarGastos(ByVal idlo As Integer)
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Sub
        LocyFound(True)
        Try
            Dim U As Integer
            MyData = New DataTable : MyCommand.Connection = CoN
            Dim ADD_ORDER As String = " order by tidesc asc;"

            MyCommand.CommandText = "select tiid,tidesc from tipegastos where tivinc=" & idlo & ADD_ORDER
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            cmbconceptos.Items.Clear()
            cmbconceptos.Text = ""
            If MyData.Rows.Count > 0 Then
                For U = 0 To MyData.Rows.Count - 1
                    cmbconceptos.Items.Add(MyData.Rows(U)("tidesc").ToString.ToUpper + " [" + MyData.Rows(U)("tiid").ToString + "]")
                Next
            End If
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub
    ''' <summary>
    ''' Same as `ListarGastos`, but it lists the funds of the current set `IdCjtoActual` from
    ''' `ifondos`, in the same "DESCRIPTION [id]" form.
    ''' </summary>
    Private Sub ListarFondosAt()
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Sub
        LocyFound(False)
        Try
            Dim U As Integer
            MyData = New DataTable : MyCommand.Connection = CoN
            Dim ADD_ORDER As String = " where fidcojto=" & IdCjtoActual & " order by fdescribe asc;"

            MyCommand.CommandText = "select fidfondo,fdescribe from ifondos" & ADD_ORDER
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            cmbconceptos.Items.Clear()
            cmbconceptos.Text = ""
            If MyData.Rows.Count > 0 Then
                For U = 0 To MyData.Rows.Count - 1
                    cmbconceptos.Items.Add(MyData.Rows(U)("fdescribe").ToString.ToUpper + " [" + MyData.Rows(U)("fidfondo").ToString + "]")
                Next
            End If
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the stored description of concept `bfind`. Type 9 is looked up in the funds table
    ''' through `GetConceptFondos`, and every other type in `tipegastos`. It returns an empty string
    ''' when `bfind` is 0, when the connection fails, when no row is found or when an error occurs.
    ''' </summary>
    Friend Function GetConceptosAnd(ByVal tipogast As Integer, ByVal bfind As Integer) As String
        If bfind = 0 Then Return "" : Exit Function
        If tipogast = 9 Then Return GetConceptFondos(bfind) : Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return "" : Exit Function
        MyData = New DataTable : MyCommand.Connection = CoN
        MyCommand.CommandText = "select tidesc from tipegastos where tiid=" + bfind.ToString + ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData) : Dim pasa As String = ""
            If MyData.Rows.Count > 0 Then
                pasa = MyData.Rows(0)("tidesc").ToString
                CN_Close(CoN)
            Else
                CN_Close(CoN)
            End If
            Return pasa
        Catch ex As Exception
            CN_Close(CoN) : Return ""
        End Try
    End Function

    ''' <summary>
    ''' Funds counterpart of `GetConceptosAnd`: it returns `fdescribe` for `bfind`, or an empty
    ''' string for 0, no match or an error.
    ''' </summary>
    Friend Function GetConceptFondos(ByVal bfind As Integer) As String
        If bfind = 0 Then Return "" : Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return "" : Exit Function
        MyData = New DataTable : MyCommand.Connection = CoN
        MyCommand.CommandText = "select fdescribe from ifondos where fidfondo=" + bfind.ToString + ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData) : Dim pasa As String = ""
            If MyData.Rows.Count > 0 Then
                pasa = MyData.Rows(0)("fdescribe").ToString
                CN_Close(CoN)
            Else
                CN_Close(CoN)
            End If
            Return pasa
        Catch ex As Exception
            CN_Close(CoN) : Return ""
        End Try
    End Function

    ''' <summary>
    ''' Enables or disables all the entry controls together; `btnadd.Enabled` doubles as the
    ''' editing-mode flag that other handlers check.
    ''' </summary>
    Private Sub UnlockAdds(ByVal truep As Boolean)
        cmbgastos.Enabled = truep : cmbconceptos.Enabled = truep : txtdetalles.Enabled = truep : lblrefesp.Enabled = truep : txtmonto.Enabled = truep : btnadd.Enabled = truep : cmbmoneda.Enabled = truep
    End Sub
    Private Sub ClearAdds()
        ' Las listas se vacían por SelectedIndex: con Text = "" Mono deja visible la elección anterior.
        cmbgastos.SelectedIndex = -1 : cmbconceptos.SelectedIndex = -1 : txtdetalles.Text = "" : lblrefesp.Text = "" : txtmonto.Text = "" : lblclon.Text = "" : lblidref.Text = 0
        ' Tags go back to 0, so a later `GetConceptosAnd` call returns "" until a new type and
        ' concept are picked; the currency resets to the default `Mone`.
        cmbgastos.Tag = 0 : cmbconceptos.Tag = 0 : lblrefesp.Text = "" : cmbmoneda.Text = Mone.ToString
    End Sub


    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the set `bfind` into the header labels. It returns False for 0, for a failed
    ''' connection, for a missing row or for an error; on success it enables period selection and at
    ''' once loads the period picked in `date1`.
    ''' </summary>
    Friend Function GetelConjunto(ByVal bfind As Integer) As Boolean
        ' With no explicit `Return`, the function ends with the Boolean default, False.
        If bfind = 0 Then Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        MyData = New DataTable : MyCommand.Connection = CoN
        Dim ADD_QUERY As String = " where cjid=" + bfind.ToString + ""
        MyCommand.CommandText = "select cjid,cjrif,cjinteres,cjcorreo,cjporint,cjdatosgl,cjsocial FROM conjunto" + ADD_QUERY.ToString + ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            ' The labels are reset before any row is read, so a set that is not found leaves the
            ' screen blank and period selection disabled.
            lbljrif.Text = "" : lblfondos.Text = 0 : lblalicuotas.Text = 0 : lblinteres.Text = 0 : lblporint.Text = 0 : lblfreser.Text = 0
            Lblnroctacjto.Text = "" : lblmailcto.Text = "" : lblsocialnet.Text = "" : btnGO.Enabled = False : date1.Enabled = False
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN) : Return False : Exit Function
            Else
            End If
            lbljrif.Text = MyData.Rows(0)("cjrif").ToString
            lblinteres.Text = Val(MyData.Rows(0)("cjinteres").ToString)
            lblmailcto.Text = Reemplazardecimales(MyData.Rows(0)("cjcorreo").ToString)
            lblporint.Text = Reemplazardecimales(MyData.Rows(0)("cjporint").ToString)
            Dim cj As Short = 0
            ' A `cjdatosgl` value of 2 shows the management company's bank details, and only when
            ' `ctanroempresa` is non-empty. Any other value shows the set's own banks.
            If Val(MyData.Rows(0)("cjdatosgl").ToString) = 2 Then
                cj = 0
                If ctanroempresa.ToString <> "" Then Lblnroctacjto.Text = "Datos de Administradora para Pagos: " + bancoempresa.ToString + " - " + ctanroempresa.ToString + ", " _
                    + "Titular " + NombreEmpresa.ToString + ", " + IDpais.ToString + " " + RifEmpresa.ToString
            Else
                cj = 1
            End If
            lblsocialnet.Text = MyData.Rows(0)("cjsocial").ToString
            CN_Close(CoN)
            If cj = 1 Then
                ' The bank list is queried for `IdCjtoActual`, not for `bfind`.
                Dim mybancos As String = BancosParaDepositar(IdCjtoActual)
                If mybancos <> "" Then
                    Lblnroctacjto.Text = "Datos para Pagos: " + mybancos
                End If
            End If
            ' `PerformClick` runs `btncjto_Click`, which loads the receipt for the date shown in
            ' `date1`.
            date1.Enabled = True : btnGO.Enabled = True : btnGO.PerformClick() : date1.Focus()
            Return True
        Catch ex As Exception
            CN_Close(CoN) : Return False
        End Try

    End Function

    Private Sub cmdnew_Click(sender As Object, e As EventArgs) Handles cmdnew.Click
        ' A line is already being edited, so a second "new" is ignored.
        If btnadd.Enabled = True Then Exit Sub

        ' These status strings come from `CjeckStatus`, and periods in these two states accept no
        ' new lines.
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
            MsgBox("Este Periodo " & lblmonth.Text & " esta " & lblstatus.Text & "!", MsgBoxStyle.Exclamation, "Periodo " & lblstatus.Text)
        Else
            If dbafect.RowCount = 0 Then
                MsgBox("¡No tiene Inmuebles vinculados al conjunto!", MsgBoxStyle.Exclamation, "Debe tener Inmubles vinculados")
                Exit Sub
            End If
            UnlockAdds(True)
            Add_nameTipo()
            ClearAdds()
            cmdcancel.Enabled = True
            tlstatus.Enabled = False
            ' `Itsnew = 0` makes `btnadd_Click` insert a new row instead of updating `lblidreg`.
            ' Period navigation is disabled while editing.
            date1.Enabled = False : btnGO.Enabled = False : Itsnew = 0
            cmbgastos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Validates the entry, creates the period header if needed, then inserts or updates one line
    ''' in `recibos` and refreshes the totals.
    ''' </summary>
    Private Sub btnadd_Click(sender As Object, e As EventArgs) Handles btnadd.Click

        If cmbgastos.Text = "" Then
            MsgBox("Debe Escoger el Tipo de concepto", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        ElseIf cmbconceptos.Text = "" Then
            MsgBox("Debe especificar el Concepto", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        ElseIf txtdetalles.Text = "" Then
            MsgBox("Debe especificar el detalle del Concepto", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        ElseIf IsNumeric(txtmonto.Text) = False Then
            MsgBox("Debe especificar el Total " & Mone.ToString & " del Concepto", MsgBoxStyle.Exclamation, "Datos Incompletos")
            Exit Sub
        Else
        End If
        If lblmonth.Text = "" Then Exit Sub
        ' When the owner button is active, the line must be tied to a property, so `lblrefesp`
        ' must be filled.
        If btnpropietario.Enabled = True And lblrefesp.Text = "" Then
            MsgBox("Debe especificar un Inmueble con Propietario para vincular el gasto o Ingreso al mismo", MsgBoxStyle.Exclamation, "No hay vinculo especifico") : Exit Sub
        End If
        Dim Exist2 As Boolean = False
        ' A missing period gets a header row with status 1 ("En Proceso"), zero totals, today's
        ' date and the rate `Vmone1`. `GetReciboMain` then rereads it to confirm the insert and to
        ' refresh the screen.
        If lblstatus.Text = "No existe" Then
            If CrearVarios("insert into mrecibos(mperi,mcjto,mstatus,mfondo,mgg,mgi,mig,mii,mfecha,matasac) values('" + MySqlHelper.EscapeString(lblmonth.Text) + "'," _
                           + IdCjtoActual.ToString + ",1,0,0,0,0,0,'" & Today.Date & "'," & PrepararMontosDBLparaDB(Vmone1) & ");", 0) = True Then
                If GetReciboMain(lblmonth.Text, IdCjtoActual) = True Then
                    Exist2 = True
                Else
                    Exist2 = False
                End If
            Else
                Exist2 = False
            End If
        Else
            Exist2 = True
        End If


        If Exist2 = False Then
            MsgBox("Error al crear los periodos del mes " & lblmonth.Text & "!", MsgBoxStyle.Exclamation, "Error en periodo")
            Exit Sub
        End If
        Dim apass As Boolean = False
        If Itsnew = 0 Then
            ' The description saved is the catalogue description, a space and the user's details.
            ' The amount saved comes from `lblclon`, not straight from `txtmonto`, and the
            ' currency id and exchange rate come from the selected currency text.
            If CrearVarios("insert into recibos(rperi,rcjto,rdesc,rtipkey,rconcepkey,rref,rclasskey,rvalor,rtext,rfecha,rmone,rtasac) values('" + MySqlHelper.EscapeString(lblmonth.Text) + "'," _
                 + IdCjtoActual.ToString + ",'" + MySqlHelper.EscapeString(GetConceptosAnd(Val(cmbgastos.Tag), Val(cmbconceptos.Tag)) + " " + txtdetalles.Text) & "'," & Val(cmbgastos.Tag) _
                 & "," & Val(cmbconceptos.Tag) & ",'" + MySqlHelper.EscapeString(lblrefesp.Text) + "'," & Val(lblidref.Text) & "," + PrepararMontosDBLparaDB(CDbl(lblclon.Text)) + ",'','" & Today.Date & "'," & DevMonedaID(cmbmoneda.Text) & "," & PrepararMontosDBLparaDB(DevMonedaValorcambioDBL(cmbmoneda.Text)) & ");", 0) = True Then
                apass = True
            Else
            End If
        Else

            ' Edit mode rewrites every column of the row whose id is in `lblidreg`.
            If CrearVarios("update recibos set rdesc='" + MySqlHelper.EscapeString(GetConceptosAnd(Val(cmbgastos.Tag), Val(cmbconceptos.Tag)) + " " + txtdetalles.Text) _
                           & "',rtipkey=" & Val(cmbgastos.Tag) & ",rconcepkey=" & Val(cmbconceptos.Tag) & ",rref='" + MySqlHelper.EscapeString(lblrefesp.Text) + "',rclasskey=" & Val(lblidref.Text) _
                           & ",rvalor=" + PrepararMontosDBLparaDB(CDbl(lblclon.Text)) + ",rtext='',rfecha='" & Today.Date & "',rmone=" & DevMonedaID(cmbmoneda.Text) & ",rtasac=" & PrepararMontosDBLparaDB(DevMonedaValorcambioDBL(cmbmoneda.Text)) & " where rsid=" & Val(lblidreg.Text) & ";", 0) = True Then
                apass = True
            Else
            End If
        End If
        ' Only a successful save leaves editing mode and reloads the period. The totals are
        ' recalculated in either case.
        If apass = True Then
            ClearAdds()
            btnpropietario.Enabled = False
            ToolStrip1.Focus() : tlstatus.Enabled = True : cmdcancel.Enabled = False
            date1.Enabled = True : btnGO.Enabled = True
            GetReciboMain(lblmonth.Text, IdCjtoActual)
            ToolStrip1.Focus()
            cmbgastos.Focus()
        End If
        SumarRecibos()
    End Sub
    ''' <summary>
    ''' Recomputes the totals from the grid `db1`, where column 1 is the amount and column 2 is the
    ''' class code. The final `Sort` call orders the rows by column 2.
    ''' </summary>
    Private Sub SumarRecibos()
        db1.Sort(db1.Columns.Item(1), ComponentModel.ListSortDirection.Ascending)
        db1.Sort(db1.Columns.Item(2), ComponentModel.ListSortDirection.Ascending)
        Dim U As Integer
        ' `c(0)` holds class 0, `c(1)` class 1, `c(2)` class 2, `c(3)` class 3, `c(4)` class 4 and
        ' `c(8)` class 91, all as sums; `c(5)` and `c(6)` count the rows of class 5 and class 9;
        ' `c(7)` is the class 9 total worked out below.
        Dim c(9) As Double
        Try
            For U = 0 To db1.Rows.Count - 1
                Dim _monto As Double = 0
                ' Amounts that are not numeric count as 0 instead of failing the sum.
                If IsNumeric(db1.Item(1, U).Value) Then _monto = db1.Item(1, U).Value
                If Val(db1.Item(2, U).Value) = 0 Then
                    c(0) += _monto
                ElseIf Val(db1.Item(2, U).Value) = 1 Then
                    c(1) += _monto
                ElseIf Val(db1.Item(2, U).Value) = 91 Then
                    c(8) += _monto
                ElseIf Val(db1.Item(2, U).Value) = 2 Then
                    c(2) += _monto
                ElseIf Val(db1.Item(2, U).Value) = 3 Then
                    c(3) += _monto
                ElseIf Val(db1.Item(2, U).Value) = 4 Then
                    c(4) += _monto
                ElseIf Val(db1.Item(2, U).Value) = 5 Then
                    c(5) += 1
                ElseIf Val(db1.Item(2, U).Value) = 9 Then
                    c(6) += 1
                End If
            Next
            ' Class 9 rows are priced in a second pass because modes 1 and 3 need the finished
            ' `c(0)` total. For example, with `c(0)` = 2000 and column 4 = 10, the row becomes
            ' 200.
            If c(6) > 0 Then
                For U = 0 To db1.Rows.Count - 1
                    If Val(db1.Item(2, U).Value) = 9 Then
                        If Val(db1.Item(5, U).Value) = 1 Or Val(db1.Item(5, U).Value) = 3 Then
                            Dim _monto As Double = 0
                            If IsNumeric(db1.Item(4, U).Value) Then _monto = db1.Item(4, U).Value
                            db1.Item(1, U).Value = My_Formati(c(0) * _monto / 100, decTot, 1)
                        ElseIf Val(db1.Item(5, U).Value) = 2 Or Val(db1.Item(5, U).Value) = 4 Then 'gral patrimonio
                            Dim _monto As Double = 0
                            If IsNumeric(db1.Item(1, U).Value) Then _monto = db1.Item(1, U).Value
                            db1.Item(1, U).Value = My_Formati(_monto, decTot, 1)
                        End If
                        c(7) += CDbl(db1.Item(1, U).Value)
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        ' If an exception stops the loops, the labels still show the totals gathered up to that
        ' point.
        lblcuantos.Text = "Conceptos (" + db1.Rows.Count.ToString + ")"
        lbltotgg.Text = My_Formati(c(0), decTot, 1) : lbltotge.Text = My_Formati(c(1), decTot, 1) : lbltotig.Text = My_Formati(c(2), decTot, 1) : lbltotie.Text = My_Formati(c(3), decTot, 1)
        lblce.Text = My_Formati(c(4), decTot, 1) : lbladmin.Text = My_Formati(c(8), decTot, 1) : lblreserva.Text = My_Formati(c(7), decTot, 1)
        ' General total = `c(0)` + `c(4)` + `c(7)` + `c(8)` − `c(2)`. For example, 2000 + 100 +
        ' 200 + 50 − 300 = 2050.
        lblgral.Text = My_Formati(c(0) + c(4) + c(7) + c(8) - c(2), decTot, 1)
    End Sub
    Private Sub btncjto_Click(sender As Object, e As EventArgs) Handles btnGO.Click
        ' Switching periods is blocked while a line is being edited.
        If btnadd.Enabled = True Then Exit Sub
        lblmonth.Text = date1.Text
        GetReciboMain(lblmonth.Text, IdCjtoActual)
        Panel3.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the header of period `bfind` for set `lcjto`, sets the status label and which status
    ''' actions are enabled, then loads the period's related lists. It returns True only when the
    ''' header exists.
    ''' </summary>
    Friend Function GetReciboMain(ByVal bfind As String, ByVal lcjto As Integer) As Boolean
        ' An empty period returns the default value, False, without querying.
        If bfind = "" Then Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        MyData = New DataTable : MyCommand.Connection = CoN
        Dim ADD_QUERY As String = " where mperi='" + MySqlHelper.EscapeString(bfind.ToString) + "' and mcjto=" + lcjto.ToString
        MyCommand.CommandText = "select * FROM mrecibos" + ADD_QUERY.ToString + ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            Dim pasa As Boolean
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN) : lblstatus.Text = CjeckStatus(0) : lblstatus.Tag = 0 : lblreserva.Text = 0 : lblmtasacambiomain.Text = My_Formati(0, decTot, 1)
                pasa = False
                ' `bfind` is cleared, so the follow-up loads below receive an empty period when no
                ' header exists.
                tlstatus.Enabled = False : bfind = "" : cmdfiniquito.Enabled = False : AbiertoToolStripMenuItem.Enabled = False : BloquedoToolStripMenuItem.Enabled = False
            Else
                lblstatus.Text = CjeckStatus(Val(MyData.Rows(0)("mstatus").ToString))
                lblstatus.Tag = 0 : lblreserva.Text = My_Formati(Reemplazardecimales(MyData.Rows(0)("mfondo").ToString), decTot, 1)
                lblmtasacambiomain.Text = My_Formati(Reemplazardecimales(MyData.Rows(0)("matasac").ToString), decTot, 1) : tlstatus.Enabled = True
                AbiertoToolStripMenuItem.Enabled = False : BloquedoToolStripMenuItem.Enabled = False : cmdfiniquito.Enabled = False
                ' "En Proceso" allows closing or blocking the period; "Cerrado" and "Bloqueado"
                ' only allow reopening it.
                If lblstatus.Text = "En Proceso" Then
                    cmdfiniquito.Enabled = True : BloquedoToolStripMenuItem.Enabled = True
                ElseIf lblstatus.Text = "Cerrado" Or lblstatus.Text = "Bloqueado" Then
                    AbiertoToolStripMenuItem.Enabled = True

                End If
                pasa = True
            End If
            CN_Close(CoN)
            ' These follow-up loads run after the connection is closed, because they use the same
            ' shared connection.
            GetCondelPeriod(bfind, IdCjtoActual)
            ListarAfect(IdCjtoActual) : GetRecibosByAll(bfind, IdCjtoActual)
            Return pasa
        Catch ex As Exception
            CN_Close(CoN) : Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps the stored `mstatus` code to the status text: 0 and unknown codes become "No existe", 1
    ''' "En Proceso", 2 "Cerrado", 3 "Bloqueado". Other handlers compare against these exact
    ''' strings.
    ''' </summary>
    Private Function CjeckStatus(ByVal msta As Short) As String
        If msta = 0 Then
            Return "No existe"
        ElseIf msta = 1 Then
            Return "En Proceso"
        ElseIf msta = 2 Then
            Return "Cerrado"
        ElseIf msta = 3 Then
            Return "Bloqueado"
        Else
            Return "No existe"
        End If
    End Function


End Class
