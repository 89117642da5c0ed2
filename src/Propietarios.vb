Public Class Propietarios
    Dim Toacc As Int16 'Variable tipo de accion en edicion (0=nuevo, 1=editar)

    Private Sub Propietarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        Label1.Text = IDpais.ToString
        Me.Location = New Point(2, 2)
    End Sub

    Private Sub Propietarios_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Propietarios_block(ByVal truep As Boolean)
        txtrif.ReadOnly = truep
        txtnombre.ReadOnly = truep
        txtcity.ReadOnly = truep
        txtestado.ReadOnly = truep
        txtdir.ReadOnly = truep
        txtmail.ReadOnly = truep
        txtphone.ReadOnly = truep
        TxtOtros.ReadOnly = truep
    End Sub

    ''' <summary>
    ''' buscaBy: 0 por id (pcid), 1 por Rif sin guiones ni puntos, 2 por nombre exacto, 3 por nombre
    ''' que empiece. Carga la ficha y cuenta los inmuebles del propietario.
    ''' </summary>
    Friend Function FindPropiertarios(ByVal bfind As String, ByVal buscaBy As Short) As Boolean
        If bfind = "" Then Return False
        bfind = Replace(Replace(Trim(bfind), ".", ""), "-", "")
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        Dim dp As String = " where pcid=@bfind"
        If buscaBy = 1 Then dp = " where replace(replace(pcrif,'-',''),'.','')=@bfind"
        If buscaBy = 2 Then dp = " where pcnombre=@bfind"
        If buscaBy = 3 Then dp = " where pcnombre like @bfind" : bfind &= "%"
        MyCommand.Parameters.AddWithValue("@bfind", bfind)
        MyCommand.CommandText = "select * FROM propietarios" & dp & " order by pcid;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            MyCommand.Parameters.Clear()
            Mi_CargaPropietarios(MyData.Rows.Count > 0)
            If MyData.Rows.Count = 0 Then CN_Close(CoN) : Return False
            MyData = New DataTable
            MyCommand.CommandText = "select idinm FROM inmuebles where idpropi=" & Val(txtidprop.Text) & ";"
            MyAdapter.Fill(MyData)
            lblinmuebles.Text = MyData.Rows.Count
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            MyCommand.Parameters.Clear()
            CN_Close(CoN)
            Return False
        End Try
    End Function

    Private Sub Mi_CargaPropietarios(ByVal okfind As Boolean)
        If okfind Then
            txtidprop.Text = Val(MyData.Rows(0)("pcid").ToString)
            txtrif.Text = Replace(MyData.Rows(0)("pcrif").ToString, "-", "")
            txtnombre.Text = MyData.Rows(0)("pcnombre").ToString.ToUpper
            txtcity.Text = MyData.Rows(0)("pccity").ToString
            txtestado.Text = MyData.Rows(0)("pcestado").ToString
            txtdir.Text = MyData.Rows(0)("pcdireccion").ToString
            txtmail.Text = MyData.Rows(0)("pccorreo").ToString
            txtphone.Text = MyData.Rows(0)("pctelefono").ToString
            TxtOtros.Text = MyData.Rows(0)("pcotros").ToString
            lblsaldo.Text = My_Formati(Reemplazardecimales(MyData.Rows(0)("pcacuerdo").ToString), decTot, 1)
        Else
            txtidprop.Text = "0"
            txtrif.Text = ""
            txtnombre.Text = ""
            txtcity.Text = ""
            txtestado.Text = ""
            txtdir.Text = ""
            txtmail.Text = ""
            txtphone.Text = ""
            TxtOtros.Text = ""
            lblsaldo.Text = 0
            lblinmuebles.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Ejecuta la sentencia con los valores como @p0, @p1... Devuelve el id creado (0 si no crea
    ''' fila) o -1 si falla.
    ''' </summary>
    Private Function EjecutaPropietario(ByVal sql As String, ByVal valores As Object()) As Long
        Return EjecutarConValores(sql, valores, "Propietarios")
    End Function

    Private Sub cmdsalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalvar.Click
        txtrif.Text = Replace(Replace(Trim(txtrif.Text), ".", ""), "-", "")
        If txtnombre.Text = "" Then
            MsgBox("¡Es necesario un Nombre de Propietario!", MsgBoxStyle.Exclamation, "Propietario")
            txtnombre.Focus() : Exit Sub
        ElseIf txtrif.Text = "" Then
            MsgBox("¡Es necesario un Numero de Identificación / " & IDpais.ToString & "!", MsgBoxStyle.Exclamation, "Propietario")
            txtrif.Focus() : Exit Sub
        End If
        Dim datos As Object() = {txtrif.Text, txtnombre.Text.ToUpper, txtcity.Text, txtestado.Text, txtdir.Text, txtmail.Text, txtphone.Text, TxtOtros.Text, Val(txtidprop.Text)}
        If Toacc = 0 Then 'Nuevo
            Dim nuevo As Long = EjecutaPropietario("insert into propietarios(pcrif,pcnombre,pccity,pcestado,pcdireccion,pccorreo,pctelefono,pcotros,pcacuerdo) values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,0);", datos)
            If nuevo < 0 Then Exit Sub
            MsgBox("¡Propietario Creado Satisfactoriamente!", MsgBoxStyle.Information, "Propietarios")
            FindPropiertarios(CStr(nuevo), 0)
        Else 'Modificar
            ' Sus inmuebles guardan también el nombre del propietario.
            If EjecutaPropietario("update propietarios set pcrif=@p0,pcnombre=@p1,pccity=@p2,pcestado=@p3,pcdireccion=@p4,pccorreo=@p5,pctelefono=@p6,pcotros=@p7 where pcid=@p8; update inmuebles set inombrepropi=@p1 where idpropi=@p8;", datos) < 0 Then Exit Sub
            MsgBox("¡Propietario Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Propietarios")
            FindPropiertarios(txtidprop.Text, 0)
        End If
        Propietarios_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Propietarios_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        Toacc = 0
    End Sub

    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        If cmdsalvar.Enabled Then Exit Sub
        If MsgBox("¿Desea crear un nuevo Propietario?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Propietarios") = vbNo Then Exit Sub
        Propietarios_block(False)
        Mi_CargaPropietarios(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 0
        txtrif.Focus()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidprop.Text) = 0 Then Exit Sub
        If MsgBox("¿Desea Modificar los datos de este Propietario?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Propietarios") = vbNo Then Exit Sub
        HRespA = False
        Seguro(7, "Modificar Datos del Propietario: " & txtnombre.Text & "," & txtrif.Text)
        If Not HRespA Then Exit Sub
        Propietarios_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 1
        txtrif.Focus()
    End Sub

    Private Sub cmdkill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdkill.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidprop.Text) = 0 Then Exit Sub
        If Val(lblinmuebles.Text) > 0 Then
            MsgBox("¡No Puede Eliminar un Propietario con Inmuebles Vinculados!", MsgBoxStyle.Exclamation, "Inconsistencia de Datos")
            Exit Sub
        End If
        If MsgBox("¿Desea Eliminar este Propietario (" & Microsoft.VisualBasic.Left(txtnombre.Text, 30) & "...?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Propietarios") = vbNo Then Exit Sub
        HRespA = False
        Seguro(8, "Eliminar Propietario " & txtnombre.Text)
        If Not HRespA Then Exit Sub
        If EjecutaPropietario("delete from propietarios where pcid=@p0;", {Val(txtidprop.Text)}) < 0 Then
            MsgBox("¡Petición no realizada!", MsgBoxStyle.Information, "Error al Eliminar")
        Else
            MsgBox("¡Propietario Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Propietarios")
            Mi_CargaPropietarios(False)
        End If
    End Sub

    Private Sub cmdbuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbuscar.Click
        If cmdsalvar.Enabled Then Exit Sub
        listarpropietarios.chkopcion.Text = "Agregar Resultados a Propietarios"
        listarpropietarios.ShowDialog()
    End Sub

    ''' <summary>
    ''' Abono al saldo a favor del propietario: sólo esta pantalla abre el cobro de tipo 2.
    ''' </summary>
    Private Sub cmdsaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsaldo.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidprop.Text) = 0 Then Exit Sub
        Dim saldo As Double = CDbl(lblsaldo.Text)
        PreparaCtrlPagoCobro(2, 1, saldo, "Ingreso de Saldo a Favor: " & txtnombre.Text, "", "", Main.lblfecaja.Text, 0, saldo, 0, False, CInt(txtidprop.Text), IdCjtoActual, "")
    End Sub

    Private Sub cmdexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexit.Click
        Me.Close()
    End Sub

    Private Sub txtcampos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrif.KeyPress, txtnombre.KeyPress, txtcity.KeyPress, txtestado.KeyPress, txtdir.KeyPress, txtmail.KeyPress, txtphone.KeyPress, TxtOtros.KeyPress
        If e.KeyChar = Chr(13) Then Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub
End Class
