''' <summary>
''' Proveedores (tabla proveedores). Abierto desde Main (Seguro 29) o como selector de gastos con
''' lblaccion = 4: elegir un proveedor llena txtidprov, txtprov y txtrifprov de gastos y cierra.
''' </summary>
Public Class proveedor
    ''' <summary>
    ''' 0 sin acción, 1 creando, 2 modificando.
    ''' </summary>
    Dim Toacc As Integer

    Private Sub proveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmdelegir.Visible = (Val(lblaccion.Text) = 4)
        Bloquear(True)
        ListarProveedores("")
    End Sub

    Private Sub proveedor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Bloquear(ByVal truep As Boolean)
        txtrif.ReadOnly = truep
        txtnombre.ReadOnly = truep
        txtdir.ReadOnly = truep
        txtphone.ReadOnly = truep
        txtmail.ReadOnly = truep
        cmdsalvar.Enabled = Not truep
        cmdcancel.Enabled = Not truep
        cmdnew.Enabled = truep
        cmdedit.Enabled = truep
        cmdkill.Enabled = truep
        db1.Enabled = truep
    End Sub

    Friend Function ListarProveedores(ByVal filtro As String) As Boolean
        db1.Rows.Clear()
        db1.Columns.Clear()
        db1.Columns.Add("sproid", "ID")
        db1.Columns.Add("srif", IDpais.ToString)
        db1.Columns.Add("snombre", "Nombre")
        db1.Columns.Add("stelefono", "Teléfono")
        db1.Columns.Add("ssaldoa", "Saldo " & Mone.ToString)
        db1.Columns(2).Width = 250
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        Try
            Dim tabla As New DataTable
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@filtro", filtro & "%")
            MyCommand.CommandText = "select sproid, srif, snombre, stelefono, ssaldoa from proveedores where snombre like @filtro or srif like @filtro order by snombre;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(tabla)
            CN_Close(CoN)
            For Each r As DataRow In tabla.Rows
                db1.Rows.Add(r("sproid"), r("srif"), r("snombre"), r("stelefono"), My_Formati(CDbl(r("ssaldoa")), decTot, 1))
            Next
            If tabla.Rows.Count = 0 Then Return False
            FindProveedor(Val(db1.Rows(0).Cells(0).Value))
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function

    Friend Function FindProveedor(ByVal id As Integer) As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@id", id)
            MyCommand.CommandText = "select * from proveedores where sproid=@id;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            CN_Close(CoN)
            If MyData.Rows.Count = 0 Then Return False
            Dim r As DataRow = MyData.Rows(0)
            lblid.Text = r("sproid").ToString
            txtrif.Text = r("srif").ToString
            txtnombre.Text = r("snombre").ToString
            txtdir.Text = r("sdireccion").ToString
            txtphone.Text = r("stelefono").ToString
            txtmail.Text = r("scorreo").ToString
            lblsaldo.Text = My_Formati(CDbl(r("ssaldoa")), decTot, 1)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function

    Private Function EjecutaProveedor(ByVal sql As String, ByVal valores As Object()) As Boolean
        Return EjecutarConValores(sql, valores, "Proveedores") >= 0
    End Function

    Private Sub txtsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsearch.KeyPress
        If e.KeyChar = Chr(13) Then ListarProveedores(txtsearch.Text)
    End Sub

    Private Sub db1_SelectionChanged(sender As Object, e As EventArgs) Handles db1.SelectionChanged
        If db1.CurrentRow Is Nothing OrElse Toacc <> 0 Then Exit Sub
        FindProveedor(Val(db1.CurrentRow.Cells(0).Value))
    End Sub

    Private Sub db1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellDoubleClick
        If Val(lblaccion.Text) = 4 Then cmdelegir.PerformClick()
    End Sub

    Private Sub cmdelegir_Click(sender As Object, e As EventArgs) Handles cmdelegir.Click
        If Val(lblid.Text) = 0 Then Exit Sub
        gastos.txtidprov.Text = lblid.Text
        gastos.txtprov.Text = txtnombre.Text
        gastos.txtrifprov.Text = txtrif.Text
        Me.Close()
    End Sub

    Private Sub cmdnew_Click(sender As Object, e As EventArgs) Handles cmdnew.Click
        lblid.Text = 0
        txtrif.Text = "" : txtnombre.Text = "" : txtdir.Text = "" : txtphone.Text = "" : txtmail.Text = ""
        lblsaldo.Text = 0
        Toacc = 1
        Bloquear(False)
        txtrif.Focus()
    End Sub

    Private Sub cmdedit_Click(sender As Object, e As EventArgs) Handles cmdedit.Click
        If Val(lblid.Text) = 0 Then Exit Sub
        HRespA = False
        Seguro(62, "Modificar proveedor " & txtnombre.Text)
        If Not HRespA Then Exit Sub
        Toacc = 2
        Bloquear(False)
        txtrif.Focus()
    End Sub

    Private Sub cmdsalvar_Click(sender As Object, e As EventArgs) Handles cmdsalvar.Click
        If Trim(txtrif.Text) = "" Then
            MsgBox("¡Es necesario el " & IDpais.ToString & " del Proveedor!", MsgBoxStyle.Exclamation, "Proveedores")
            txtrif.Focus() : Exit Sub
        ElseIf Trim(txtnombre.Text) = "" Then
            MsgBox("¡Es necesario el Nombre del Proveedor!", MsgBoxStyle.Exclamation, "Proveedores")
            txtnombre.Focus() : Exit Sub
        End If
        Dim datos As Object() = {Trim(txtrif.Text).ToUpper, Trim(txtnombre.Text).ToUpper, txtdir.Text, txtphone.Text, txtmail.Text, Val(lblid.Text)}
        If Toacc = 1 Then
            If Not EjecutaProveedor("insert into proveedores(srif, snombre, sdireccion, stelefono, scorreo, ssaldoa) values(@p0, @p1, @p2, @p3, @p4, 0);", datos) Then Exit Sub
            MsgBox("¡Proveedor Creado Satisfactoriamente!", MsgBoxStyle.Information, "Proveedores")
        Else
            If Not EjecutaProveedor("update proveedores set srif=@p0, snombre=@p1, sdireccion=@p2, stelefono=@p3, scorreo=@p4 where sproid=@p5;", datos) Then Exit Sub
            MsgBox("¡Proveedor Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Proveedores")
        End If
        Toacc = 0
        Bloquear(True)
        ListarProveedores("")
        For Each r As DataGridViewRow In db1.Rows
            If r.Cells(1).Value.ToString = Trim(txtrif.Text).ToUpper Then db1.CurrentCell = r.Cells(0)
        Next
    End Sub

    Private Sub cmdcancel_Click(sender As Object, e As EventArgs) Handles cmdcancel.Click
        Toacc = 0
        Bloquear(True)
        If db1.CurrentRow IsNot Nothing Then FindProveedor(Val(db1.CurrentRow.Cells(0).Value))
    End Sub

    Private Sub cmdkill_Click(sender As Object, e As EventArgs) Handles cmdkill.Click
        If Val(lblid.Text) = 0 Then Exit Sub
        If MsgBox("¿Desea Eliminar este Proveedor (" & txtnombre.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Proveedor") = vbNo Then Exit Sub
        HRespA = False
        Seguro(63, "Eliminar proveedor " & txtnombre.Text)
        If Not HRespA Then Exit Sub
        If EjecutaProveedor("delete from proveedores where sproid=@p0;", New Object() {Val(lblid.Text)}) Then
            MsgBox("¡Proveedor Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Proveedor")
            lblid.Text = 0
            txtrif.Text = "" : txtnombre.Text = "" : txtdir.Text = "" : txtphone.Text = "" : txtmail.Text = ""
            ListarProveedores("")
        End If
    End Sub

    Private Sub cmdexit_Click(sender As Object, e As EventArgs) Handles cmdexit.Click
        Me.Close()
    End Sub
End Class
