''' <summary>
''' Empleados (tabla employes, clave emrif). Desde aquí parten el préstamo (PagoCtrl código 9) y el
''' abono a la deuda (código 10); PagoCtrl actualiza emdeudaactual por txtrif y recarga con FindEmploy.
''' </summary>
Public Class empleados
    ''' <summary>
    ''' 0 sin acción, 1 creando, 2 modificando.
    ''' </summary>
    Dim Toacc As Integer

    Private Sub empleados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Bloquear(True)
        ListarEmpleados()
    End Sub

    Private Sub empleados_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Bloquear(ByVal truep As Boolean)
        For Each t As TextBox In {txtrif, txtfechaing, txtnombre, txtcargo, txtphone, txtdir, txtsueldo}
            t.ReadOnly = truep
        Next
        cmdsalvar.Enabled = Not truep
        cmdcancel.Enabled = Not truep
        cmdnew.Enabled = truep
        cmdedit.Enabled = truep
        cmdkill.Enabled = truep
        cmdprestamo.Enabled = truep
        cmdabono.Enabled = truep
        db1.Enabled = truep
    End Sub

    Friend Sub ListarEmpleados()
        db1.Rows.Clear()
        db1.Columns.Clear()
        db1.Columns.Add("emrif", IDpais.ToString)
        db1.Columns.Add("emnombre", "Nombre")
        db1.Columns.Add("emcargo", "Cargo")
        db1.Columns.Add("emdeudaactual", "Deuda " & Mone.ToString)
        db1.Columns(1).Width = 250
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        Try
            Dim tabla As New DataTable
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            MyCommand.CommandText = "select emrif, emnombre, emcargo, emdeudaactual from employes order by emnombre;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(tabla)
            CN_Close(CoN)
            For Each r As DataRow In tabla.Rows
                db1.Rows.Add(r("emrif"), r("emnombre"), r("emcargo"), My_Formati(CDbl(r("emdeudaactual")), decTot, 1))
            Next
            If tabla.Rows.Count > 0 Then FindEmploy(db1.Rows(0).Cells(0).Value.ToString)
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Carga el empleado de ese RIF, con su deuda actual. False si no existe.
    ''' </summary>
    Friend Function FindEmploy(ByVal rif As String) As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@rif", rif)
            MyCommand.CommandText = "select * from employes where emrif=@rif;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            CN_Close(CoN)
            If MyData.Rows.Count = 0 Then Return False
            Dim r As DataRow = MyData.Rows(0)
            txtrif.Text = r("emrif").ToString
            txtnombre.Text = r("emnombre").ToString
            txtcargo.Text = r("emcargo").ToString
            txtphone.Text = r("emtelefono").ToString
            txtdir.Text = r("emdireccion").ToString
            txtfechaing.Text = r("emfechaing").ToString
            txtsueldo.Text = My_Formati(CDbl(r("emsueldo")), decTot, 1)
            lbldeuda.Text = My_Formati(CDbl(r("emdeudaactual")), decTot, 1)
            lblfechafalta.Text = r("emfechafalta").ToString
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function

    Private Function EjecutaEmpleado(ByVal sql As String, ByVal valores As Object()) As Boolean
        Return EjecutarConValores(sql, valores, "Empleados") >= 0
    End Function

    ''' <summary>
    ''' Vuelve a listar y deja elegido (en la lista y en la ficha) el empleado de ese RIF.
    ''' </summary>
    Private Sub ListarYElegir(ByVal rif As String)
        ListarEmpleados()
        For Each r As DataGridViewRow In db1.Rows
            If CStr(r.Cells(0).Value) = rif Then db1.CurrentCell = r.Cells(0)
        Next
        FindEmploy(rif)
    End Sub

    Private Sub db1_SelectionChanged(sender As Object, e As EventArgs) Handles db1.SelectionChanged
        If db1.CurrentRow Is Nothing OrElse Toacc <> 0 Then Exit Sub
        If CStr(db1.CurrentRow.Cells(0).Value) <> "" Then FindEmploy(CStr(db1.CurrentRow.Cells(0).Value))
    End Sub

    Private Sub cmdnew_Click(sender As Object, e As EventArgs) Handles cmdnew.Click
        For Each t As TextBox In {txtrif, txtnombre, txtcargo, txtphone, txtdir}
            t.Text = ""
        Next
        txtfechaing.Text = Main.lblfecaja.Text
        txtsueldo.Text = 0
        lbldeuda.Text = 0
        lblfechafalta.Text = ""
        Toacc = 1
        Bloquear(False)
        txtrif.Focus()
    End Sub

    Private Sub cmdedit_Click(sender As Object, e As EventArgs) Handles cmdedit.Click
        If txtrif.Text = "" Then Exit Sub
        txtrif.Tag = txtrif.Text
        Toacc = 2
        Bloquear(False)
        txtnombre.Focus()
    End Sub

    Private Sub cmdsalvar_Click(sender As Object, e As EventArgs) Handles cmdsalvar.Click
        txtrif.Text = Replace(Replace(Trim(txtrif.Text), ".", ""), "-", "").ToUpper
        If txtrif.Text = "" Then
            MsgBox("¡Es necesario el " & IDpais.ToString & " del Empleado!", MsgBoxStyle.Exclamation, "Empleados")
            txtrif.Focus() : Exit Sub
        ElseIf Trim(txtnombre.Text) = "" Then
            MsgBox("¡Es necesario el Nombre del Empleado!", MsgBoxStyle.Exclamation, "Empleados")
            txtnombre.Focus() : Exit Sub
        ElseIf Not IsNumeric(txtsueldo.Text) Then
            MsgBox("¡Sueldo incorrecto!", MsgBoxStyle.Exclamation, "Empleados")
            txtsueldo.Focus() : Exit Sub
        End If
        Dim datos As Object() = {txtrif.Text, Trim(txtnombre.Text).ToUpper, txtcargo.Text, txtphone.Text, txtdir.Text, txtfechaing.Text, CDbl(txtsueldo.Text), CStr(txtrif.Tag)}
        If Toacc = 1 Then
            If Not EjecutaEmpleado("insert into employes(emrif, emnombre, emcargo, emtelefono, emdireccion, emfechaing, emsueldo, emdeudaactual, emfechafalta) values(@p0, @p1, @p2, @p3, @p4, @p5, @p6, 0, '');", datos) Then Exit Sub
            MsgBox("¡Empleado Creado Satisfactoriamente!", MsgBoxStyle.Information, "Empleados")
        Else
            If Not EjecutaEmpleado("update employes set emrif=@p0, emnombre=@p1, emcargo=@p2, emtelefono=@p3, emdireccion=@p4, emfechaing=@p5, emsueldo=@p6 where emrif=@p7;", datos) Then Exit Sub
            MsgBox("¡Empleado Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Empleados")
        End If
        Toacc = 0
        Bloquear(True)
        ListarYElegir(txtrif.Text)
    End Sub

    Private Sub cmdcancel_Click(sender As Object, e As EventArgs) Handles cmdcancel.Click
        Toacc = 0
        Bloquear(True)
        If db1.CurrentRow IsNot Nothing Then FindEmploy(db1.CurrentRow.Cells(0).Value.ToString)
    End Sub

    Private Sub cmdkill_Click(sender As Object, e As EventArgs) Handles cmdkill.Click
        If txtrif.Text = "" Then Exit Sub
        If MsgBox("¿Desea Eliminar este Empleado (" & txtnombre.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Empleado") = vbNo Then Exit Sub
        If EjecutaEmpleado("delete from employes where emrif=@p0;", New Object() {txtrif.Text}) Then
            MsgBox("¡Empleado Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Empleado")
            For Each t As TextBox In {txtrif, txtnombre, txtcargo, txtphone, txtdir, txtfechaing, txtsueldo}
                t.Text = ""
            Next
            ListarEmpleados()
        End If
    End Sub

    Private Sub cmdprestamo_Click(sender As Object, e As EventArgs) Handles cmdprestamo.Click
        If txtrif.Text = "" Then Exit Sub
        PreparaCtrlPagoCobro(9, 1, CDbl(txtsueldo.Text), "PRESTAMO A EMPLEADO", "", txtrif.Text, Main.lblfecaja.Text, 0, CDbl(lbldeuda.Text), 0, False, 0, IdCjtoActual, "Préstamo a " & txtnombre.Text)
        ListarYElegir(txtrif.Text)
    End Sub

    Private Sub cmdabono_Click(sender As Object, e As EventArgs) Handles cmdabono.Click
        If txtrif.Text = "" OrElse CDbl(lbldeuda.Text) = 0 Then Exit Sub
        PreparaCtrlPagoCobro(10, 1, CDbl(lbldeuda.Text), "ABONO A DEUDA EMPLEADO", "", txtrif.Text, Main.lblfecaja.Text, 0, CDbl(lbldeuda.Text), 0, False, 0, IdCjtoActual, "")
        ListarYElegir(txtrif.Text)
    End Sub

    Private Sub cmdexit_Click(sender As Object, e As EventArgs) Handles cmdexit.Click
        Me.Close()
    End Sub
End Class
