''' <summary>
''' Listado de inquilinos o propietarios, según chkopcion.Text, que entrega la fila elegida a la
''' pantalla que lo abrió cuando chkopcion está marcado.
''' </summary>
Public Class listarpropietarios
    Dim slrow As Integer

    Private Sub listarpropietarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = If(EsInquilinos(), "Listado de Inquilinos", "Listado de Propietarios")
        ListarDatos("")
    End Sub

    Private Sub listarpropietarios_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Function EsInquilinos() As Boolean
        Return InStr(chkopcion.Text, "Inquilinos") > 0
    End Function

    Private Sub ListarDatos(ByVal dinu As String)
        db1.Columns.Clear()
        db1.Columns.Add("id", "ID")
        db1.Columns.Add("rif", IDpais.ToString)
        db1.Columns.Add("nombre", "Nombre")
        db1.Columns.Add("telefono", "Teléfono")
        db1.Columns.Add("correo", "Correo")
        db1.Columns(0).Width = 50
        db1.Columns(2).Width = 250
        Dim sql As String = "select pcid,pcrif,pcnombre,pctelefono,pccorreo from propietarios where pcnombre like @dinu or pcrif like @dinu order by pcnombre asc;"
        If EsInquilinos() Then sql = "select iid,irif,inombre,itelefono,icorreo from inquilinos where inombre like @dinu or irif like @dinu order by inombre asc;"
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@dinu", dinu & "%")
        MyCommand.CommandText = sql
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            For Each fila As DataRow In MyData.Rows
                db1.Rows.Add(fila(0).ToString, fila(1).ToString, fila(2).ToString.ToUpper, fila(3).ToString, fila(4).ToString)
            Next
            lblcuantos.Text = "Listados " & db1.RowCount
        Catch ex As Exception
            lblcuantos.Text = "¡Error al listar!"
        End Try
        MyCommand.Parameters.Clear()
        CN_Close(CoN)
    End Sub

    ''' <summary>
    ''' Entrega el registro elegido a quien abrió el listado y cierra.
    ''' </summary>
    Private Sub Elegir()
        If Not chkopcion.Checked Or slrow >= db1.RowCount Then Exit Sub
        Dim id As Integer = Val(db1(0, slrow).Value)
        Select Case chkopcion.Text
            Case "Agregar Resultados de Inquilinos a Contratos"
                ContratosAct.RellenarInquilinos(id)
            Case "Agregar Resultados de Propietarios a Contratos"
                ContratosAct.Get_DataPropietarios(id)
            Case "Agregar Resultados a Inquilinos"
                Inquilinos.FindInquilinos(CStr(id), 0)
            Case "Agregar Resultados a Propietarios"
                Propietarios.FindPropiertarios(CStr(id), 0)
        End Select
        Me.Close()
    End Sub

    Private Sub txtsearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsearch.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        ListarDatos(Replace(Replace(Trim(txtsearch.Text), ".", ""), "-", ""))
        If db1.RowCount > 0 Then db1.Focus()
    End Sub

    Private Sub db1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles db1.DoubleClick
        If db1.CurrentRow Is Nothing Then Exit Sub
        slrow = db1.CurrentRow.Index
        ' Después del evento de la rejilla, porque elegir cierra la ventana.
        Me.BeginInvoke(New MethodInvoker(AddressOf Elegir))
    End Sub

    Private Sub db1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles db1.KeyDown
        If e.KeyCode <> Keys.Enter Or db1.CurrentRow Is Nothing Then Exit Sub
        ' La fila se toma antes de que Enter pase a la siguiente.
        slrow = db1.CurrentRow.Index
        Me.BeginInvoke(New MethodInvoker(AddressOf Elegir))
    End Sub

    Private Sub cmdelegir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdelegir.Click
        If db1.CurrentRow Is Nothing Then Exit Sub
        slrow = db1.CurrentRow.Index
        Elegir()
    End Sub

    Private Sub cmdsalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalir.Click
        Me.Close()
    End Sub
End Class
