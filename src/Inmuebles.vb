Public Class Inmuebles
    Dim Toacc As Int16 'Variable tipo de accion en edicion (0=nuevo, 1=editar)
    Dim slrow As Integer

    Private Sub Inmuebles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        Label11.BackColor = MyColorDordaBex
        Label5.Text = "Propietario (" & IDpais.ToString & ")"
        Label4.Text = "Deuda " & Mone.ToString
        ' lblaccion = 2: selector de inmuebles para Recibos.
        If lblaccion.Text = 2 Then Me.Text = "Seleccione el Inmueble"
        Me.Location = New Point(2, 2)
        ListarInmuebles("")
    End Sub

    Private Sub Inmuebles_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtsearch.Focus()
    End Sub

    Private Sub Inmuebles_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Inmuebles_block(ByVal truep As Boolean)
        txtidentificador.ReadOnly = truep
        txtnombreinm.ReadOnly = truep
        txtalicuota.ReadOnly = truep
        txtrifprop.ReadOnly = truep
        TxtOtros.ReadOnly = truep
        chkinquilino.Enabled = Not truep
        db1.Enabled = truep
    End Sub

    ''' <summary>
    ''' Inmuebles del conjunto activo; el texto filtra por identificador, nombre o propietario.
    ''' </summary>
    Private Sub ListarInmuebles(ByVal dinu As String)
        db1.Columns.Clear()
        db1.Columns.Add("idinm", "ID")
        db1.Columns.Add("identificador", "Identificador")
        db1.Columns.Add("inombreinm", "Nombre")
        db1.Columns.Add("inombrepropi", "Propietario")
        db1.Columns.Add("ialicuota", "Alícuota %")
        db1.Columns.Add("ideuda", "Deuda " & Mone.ToString)
        db1.Columns(0).Width = 50
        db1.Columns(3).Width = 220
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@cjto", IdCjtoActual)
        MyCommand.Parameters.AddWithValue("@dinu", "%" & dinu & "%")
        MyCommand.CommandText = "select idinm,identificador,inombreinm,inombrepropi,ialicuota,ideuda from inmuebles where idcondjunto=@cjto" &
            " and (identificador like @dinu or inombreinm like @dinu or inombrepropi like @dinu) order by identificador asc;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            For Each fila As DataRow In MyData.Rows
                db1.Rows.Add(fila("idinm").ToString, fila("identificador").ToString, fila("inombreinm").ToString, fila("inombrepropi").ToString,
                             My_Formati(Reemplazardecimales(fila("ialicuota").ToString), decTot, 1), My_Formati(Reemplazardecimales(fila("ideuda").ToString), decTot, 1))
            Next
            lbllistados.Text = "Inmuebles Listados " & db1.RowCount
        Catch ex As Exception
            lbllistados.Text = "¡Error al listar los Inmuebles!"
        End Try
        MyCommand.Parameters.Clear()
        CN_Close(CoN)
    End Sub

    ''' <summary>
    ''' Carga el inmueble, los datos de su propietario y sus recibos pendientes.
    ''' </summary>
    Friend Function FindInmuebles(ByVal idinm As Integer) As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@id", idinm)
        MyCommand.CommandText = "select * from inmuebles where idinm=@id;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            MyCommand.Parameters.Clear()
            CN_Close(CoN)
        Catch ex As Exception
            MyCommand.Parameters.Clear()
            CN_Close(CoN)
            Return False
        End Try
        Mi_CargaInmuebles(MyData.Rows.Count > 0)
        If MyData.Rows.Count = 0 Then Return False
        CargarPropietario(Val(txtidprop.Text))
        ListarRecibosPendientes(idinm)
        Return True
    End Function

    Private Sub Mi_CargaInmuebles(ByVal okfind As Boolean)
        If okfind Then
            Dim fila As DataRow = MyData.Rows(0)
            txtidinm.Text = Val(fila("idinm").ToString)
            txtidentificador.Text = fila("identificador").ToString
            txtnombreinm.Text = fila("inombreinm").ToString
            txtalicuota.Text = Reemplazardecimales(fila("ialicuota").ToString)
            txtidprop.Text = Val(fila("idpropi").ToString)
            txtnombreprop.Text = fila("inombrepropi").ToString
            chkinquilino.Checked = Val(fila("isinqui").ToString) <> 0
            TxtOtros.Text = fila("iotros").ToString
            lbldeuda.Text = My_Formati(Reemplazardecimales(fila("ideuda").ToString), decTot, 1)
            lblultimorec.Text = My_Formati(Reemplazardecimales(fila("iultimorec").ToString), decTot, 1) & " " & fila("ifechultrec").ToString
            lblultimopag.Text = My_Formati(Reemplazardecimales(fila("iultimopag").ToString), decTot, 1) & " " & fila("ifechpag").ToString
        Else
            txtidinm.Text = "0"
            txtidentificador.Text = ""
            txtnombreinm.Text = ""
            txtalicuota.Text = "0"
            txtidprop.Text = "0"
            txtrifprop.Text = ""
            txtnombreprop.Text = ""
            lblsaldoprop.Text = "0"
            chkinquilino.Checked = False
            TxtOtros.Text = ""
            lbldeuda.Text = "0"
            lblultimorec.Text = ""
            lblultimopag.Text = ""
            db2.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Datos del propietario por su id (Get_DatosPropietario: "id|NOMBRE|rif|saldo").
    ''' </summary>
    Private Function CargarPropietario(ByVal idprop As Integer) As Boolean
        Dim datos() As String = Split(Get_DatosPropietario(idprop), "|")
        If datos.Length < 4 Then
            txtidprop.Text = "0" : txtnombreprop.Text = "" : lblsaldoprop.Text = "0"
            Return False
        End If
        txtidprop.Text = datos(0)
        txtnombreprop.Text = datos(1)
        txtrifprop.Text = datos(2)
        lblsaldoprop.Text = datos(3)
        Return True
    End Function

    Private Sub ListarRecibosPendientes(ByVal idinm As Integer)
        db2.Rows.Clear()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@id", idinm)
        MyCommand.CommandText = "select frid,frperiodo,frtotal,frtotpagado from recibofinal where fridinm=@id and frtotpagado < frtotal order by frid asc;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            For Each fila As DataRow In MyData.Rows
                Dim total As Double = Reemplazardecimales(fila("frtotal").ToString)
                Dim pagado As Double = Reemplazardecimales(fila("frtotpagado").ToString)
                db2.Rows.Add(False, fila("frid").ToString, fila("frperiodo").ToString, My_Formati(total, decTot, 1), My_Formati(pagado, decTot, 1), My_Formati(total - pagado, decTot, 1))
            Next
        Catch ex As Exception
        End Try
        MyCommand.Parameters.Clear()
        CN_Close(CoN)
    End Sub

    Private Function EjecutaInmueble(ByVal sql As String, ByVal valores As Object()) As Long
        Return EjecutarConValores(sql, valores, "Inmuebles")
    End Function

    Private Sub txtrifprop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrifprop.KeyPress
        If e.KeyChar <> Chr(13) Or txtrifprop.ReadOnly Then Exit Sub
        BuscarPropietario()
        TxtOtros.Focus()
    End Sub

    ''' <summary>
    ''' El propietario se elige por su Rif (sin puntos ni guiones).
    ''' </summary>
    Private Sub BuscarPropietario()
        Dim rif As String = Replace(Replace(Trim(txtrifprop.Text), ".", ""), "-", "")
        Dim idprop As Integer = 0
        If rif <> "" AndAlso ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@rif", rif)
            MyCommand.CommandText = "select pcid from propietarios where replace(replace(pcrif,'-',''),'.','')=@rif;"
            Try
                idprop = Val("" & MyCommand.ExecuteScalar())
            Catch ex As Exception
            End Try
            MyCommand.Parameters.Clear()
            CN_Close(CoN)
        End If
        If Not CargarPropietario(idprop) Then MsgBox("¡No existe un Propietario con " & IDpais.ToString & " " & rif & "!", MsgBoxStyle.Exclamation, "Inmuebles")
    End Sub

    Private Sub cmdsalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalvar.Click
        If txtidentificador.Text = "" Then
            MsgBox("¡Es necesario un Identificador del Inmueble!", MsgBoxStyle.Exclamation, "Inmuebles")
            txtidentificador.Focus() : Exit Sub
        End If
        If Not IsNumeric(txtalicuota.Text) Then
            MsgBox("¡El valor de la Alícuota es incorrecto!", MsgBoxStyle.Exclamation, "Valor incorrecto")
            txtalicuota.Focus() : Exit Sub
        End If
        BuscarPropietario()
        If Val(txtidprop.Text) = 0 Then txtrifprop.Focus() : Exit Sub
        Dim datos As Object() = {txtidentificador.Text, txtnombreinm.Text, txtnombreprop.Text, Val(txtidprop.Text), CDbl(txtalicuota.Text), If(chkinquilino.Checked, 1, 0), TxtOtros.Text, IdCjtoActual, Val(txtidinm.Text)}
        Dim idinm As Long = Val(txtidinm.Text)
        If Toacc = 0 Then 'Nuevo
            idinm = EjecutaInmueble("insert into inmuebles(identificador,inombreinm,inombrepropi,idpropi,ialicuota,isinqui,iotros,idcondjunto) values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7);", datos)
            If idinm < 0 Then Exit Sub
            MsgBox("¡Inmueble Creado Satisfactoriamente!", MsgBoxStyle.Information, "Inmuebles")
        Else 'Modificar
            If EjecutaInmueble("update inmuebles set identificador=@p0,inombreinm=@p1,inombrepropi=@p2,idpropi=@p3,ialicuota=@p4,isinqui=@p5,iotros=@p6 where idinm=@p8;", datos) < 0 Then Exit Sub
            MsgBox("¡Inmueble Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Inmuebles")
        End If
        Inmuebles_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        ListarInmuebles(txtsearch.Text)
        FindInmuebles(CInt(idinm))
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Inmuebles_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        Toacc = 0
        FindInmuebles(Val(txtidinm.Text))
    End Sub

    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        If cmdsalvar.Enabled Then Exit Sub
        If MsgBox("¿Desea crear un nuevo Inmueble?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Inmuebles") = vbNo Then Exit Sub
        Mi_CargaInmuebles(False)
        Inmuebles_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 0
        Tab2.SelectTab(1)
        txtidentificador.Focus()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidinm.Text) = 0 Then Exit Sub
        If MsgBox("¿Desea Modificar los datos de este Inmueble?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Inmuebles") = vbNo Then Exit Sub
        HRespA = False
        Seguro(12, "Modificar Datos del Inmueble: " & txtidentificador.Text & " " & txtnombreinm.Text)
        If Not HRespA Then Exit Sub
        Inmuebles_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 1
        Tab2.SelectTab(1)
        txtidentificador.Focus()
    End Sub

    Private Sub cmdkill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdkill.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidinm.Text) = 0 Then Exit Sub
        If MsgBox("¿Desea Eliminar este Inmueble (" & txtidentificador.Text & " " & Microsoft.VisualBasic.Left(txtnombreinm.Text, 30) & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Inmuebles") = vbNo Then Exit Sub
        HRespA = False
        Seguro(13, "Eliminar Inmueble " & txtidentificador.Text)
        If Not HRespA Then Exit Sub
        If EjecutaInmueble("delete from inmuebles where idinm=@p0;", {Val(txtidinm.Text)}) < 0 Then Exit Sub
        MsgBox("¡Inmueble Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Inmuebles")
        Mi_CargaInmuebles(False)
        ListarInmuebles(txtsearch.Text)
        Tab2.SelectTab(0)
    End Sub

    ''' <summary>
    ''' Cobro de los recibos marcados (tipo 0): sólo esta pantalla lo abre. PagoCtrl vuelve a cargar
    ''' la ficha con FindInmuebles al registrar el pago.
    ''' </summary>
    Private Sub cmdpagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpagar.Click
        If cmdsalvar.Enabled Or Val(txtidinm.Text) = 0 Then Exit Sub
        db2.EndEdit()
        Dim codigos As String = "", documentos As String = ""
        Dim cuantos As Integer = 0
        Dim total As Double = 0, pagado As Double = 0
        For Each fila As DataGridViewRow In db2.Rows
            If CBool(fila.Cells(0).Value) Then
                cuantos += 1
                codigos &= fila.Cells(1).Value & "~"
                documentos &= If(documentos = "", "", ", ") & fila.Cells(1).Value
                total += CDbl(fila.Cells(3).Value)
                pagado += CDbl(fila.Cells(4).Value)
            End If
        Next
        If cuantos = 0 Then
            MsgBox("¡Marque los recibos que desea pagar!", MsgBoxStyle.Exclamation, "Pago de Recibos")
            Exit Sub
        End If
        PreparaCtrlPagoCobro(0, cuantos, total - pagado, "Pago de Recibos: " & txtidentificador.Text & " " & txtnombreprop.Text, codigos, documentos, Main.lblfecaja.Text, pagado, CDbl(lbldeuda.Text), CDbl(lblsaldoprop.Text), True, Val(txtidinm.Text), IdCjtoActual, "")
    End Sub

    ''' <summary>
    ''' Cobro de la deuda del inmueble (tipo 1): sólo esta pantalla lo abre.
    ''' </summary>
    Private Sub cmddeuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddeuda.Click
        If cmdsalvar.Enabled Or Val(txtidinm.Text) = 0 Then Exit Sub
        Dim deuda As Double = CDbl(lbldeuda.Text)
        If deuda <= 0 Then
            MsgBox("¡El Inmueble no tiene deuda!", MsgBoxStyle.Information, "Pago de Deuda")
            Exit Sub
        End If
        PreparaCtrlPagoCobro(1, 1, deuda, "Pago de Deuda: " & txtidentificador.Text & " " & txtnombreprop.Text, "", "", Main.lblfecaja.Text, 0, deuda, CDbl(lblsaldoprop.Text), True, Val(txtidinm.Text), IdCjtoActual, "")
    End Sub

    Private Sub cmdexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexit.Click
        Me.Close()
    End Sub

    Private Sub txtsearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsearch.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        ListarInmuebles(txtsearch.Text)
        If db1.RowCount > 0 Then db1.Focus()
    End Sub

    Private Sub db1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles db1.DoubleClick
        If db1.CurrentRow Is Nothing Then Exit Sub
        slrow = db1.CurrentRow.Index
        ' Después del evento de la rejilla, porque elegir puede cerrar la ventana.
        Me.BeginInvoke(New MethodInvoker(AddressOf laccion1))
    End Sub

    Private Sub db1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles db1.KeyDown
        If e.KeyCode <> Keys.Enter Or db1.CurrentRow Is Nothing Then Exit Sub
        ' La fila se toma antes de que Enter pase a la siguiente.
        slrow = db1.CurrentRow.Index
        Me.BeginInvoke(New MethodInvoker(AddressOf laccion1))
    End Sub

    ''' <summary>
    ''' lblaccion 0 abre la ficha; 2 devuelve el id elegido a Recibos y cierra.
    ''' </summary>
    Private Sub laccion1()
        If slrow >= db1.RowCount Then Exit Sub
        Dim idinm As Integer = Val(db1(0, slrow).Value)
        If lblaccion.Text = 2 Then
            Recibos.lblidref.Text = idinm
            Me.Close()
            Exit Sub
        End If
        If FindInmuebles(idinm) Then Tab2.SelectTab(1)
    End Sub

    Private Sub txtcampos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtidentificador.KeyPress, txtnombreinm.KeyPress, txtalicuota.KeyPress, TxtOtros.KeyPress
        If e.KeyChar = Chr(13) Then Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub
End Class
