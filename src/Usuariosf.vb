Imports MySql.Data.MySqlClient
Public Class Usuariosf
    ''' <summary>
    ''' True while the fields hold a new user (insert), False while they hold a listed one.
    ''' </summary>
    Dim nuevo As Boolean = True

    ''' <summary>
    ''' The options each level's flags stand for, in the order ValidarPrivilegios reads them after
    ''' the two level digits. Levels 25, 23 and 20 read no flags; any level not named here reads
    ''' two.
    ''' </summary>
    Private Function Opciones(ByVal nivel As Integer) As String()
        Select Case nivel
            Case 25, 23, 20
                Return New String() {}
            Case 24
                Return New String() {"Configuración", "Realizar Copia de seguridad", "Eliminar Propietarios", "Eliminar Conjuntos", "Eliminar Inmuebles", "Eliminar Fondos",
                                     "Ajustar Deuda inmuebles", "Eliminar Cuenta", "Reportes de Pagos y movimientos", "Eliminar Inquilinos", "Eliminar Espacios", "Modificar datos de Contrato"}
            Case 22
                Return New String() {"Modificar datos de Propietario", "Imprimir lista de Propietarios o Inquilinos", "Modificar datos de Conjuntos", "Modificar datos de Inmuebles",
                                     "Modificar Fondos", "Ajustar Deuda inmuebles", "Bancos, cuentas y conciliaciones", "Reportes generales", "Reportes de Pagos y movimientos",
                                     "Modificar datos de Inquilinos", "Modificar datos de Espacios", "Modificar datos de Contrato"}
            Case Else
                Return New String() {"Imprimir lista de Propietarios o Inquilinos", "Reportes de Pagos y movimientos"}
        End Select
    End Function

    Private Function NivelActual() As Integer
        Return Val(Strings.Left(cmbnivel.Text, 2))
    End Function

    Private Sub Usuariosf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
        cmbnivel.Items.AddRange(New String() {"25 - Super Administrador", "24 - Administrador", "23 - Sólo Ingreso", "22 - Operador", "20 - Supervisor de Sistemas", "10 - Usuario del Sistema"})
        ListarUsuarios()
        btnnuevo_Click(Nothing, Nothing)
    End Sub

    Private Sub ListarUsuarios()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select user, logsg, permisos from usuarios order by user;"
        MyCommand.Parameters.Clear()
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            dgusuarios.Rows.Clear()
            For Each fila As DataRow In MyData.Rows
                dgusuarios.Rows.Add(fila("user").ToString, fila("logsg").ToString, Trim(fila("permisos").ToString))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Usuarios")
        End Try
        CN_Close(CoN)
    End Sub

    ''' <summary>
    ''' Loads a listed user into the fields. The password box stays empty: left empty, the saved
    ''' password is kept.
    ''' </summary>
    Friend Sub MostrarUsuario(ByVal usuario As String)
        For Each fila As DataGridViewRow In dgusuarios.Rows
            If fila.Cells(0).Value = usuario Then
                nuevo = False
                txtuser.Text = usuario
                txtuser.ReadOnly = True
                txtclave.Text = ""
                Dim nivel As String = fila.Cells(1).Value
                Dim elegido As Integer = -1
                For i As Integer = 0 To cmbnivel.Items.Count - 1
                    If Val(Strings.Left(cmbnivel.Items(i), 2)) = Val(nivel) Then elegido = i
                Next
                If elegido = -1 Then elegido = cmbnivel.Items.Add(nivel & " - Usuario del Sistema")
                cmbnivel.SelectedIndex = elegido
                Dim flags As String = fila.Cells(2).Value
                For i As Integer = 0 To chkpermisos.Items.Count - 1
                    chkpermisos.SetItemChecked(i, Mid(flags, i + 1, 1) = "1")
                Next
                Exit Sub
            End If
        Next
    End Sub

    Private Sub dgusuarios_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgusuarios.CellClick
        If e.RowIndex < 0 Then Exit Sub
        MostrarUsuario(dgusuarios.Rows(e.RowIndex).Cells(0).Value)
    End Sub

    Private Sub cmbnivel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbnivel.SelectedIndexChanged
        chkpermisos.Items.Clear()
        chkpermisos.Items.AddRange(Opciones(NivelActual()))
    End Sub

    Private Sub btnnuevo_Click(sender As Object, e As EventArgs) Handles btnnuevo.Click
        nuevo = True
        txtuser.ReadOnly = False
        txtuser.Text = ""
        txtclave.Text = ""
        cmbnivel.SelectedIndex = cmbnivel.Items.Count - 1
        txtuser.Focus()
    End Sub

    ''' <summary>
    ''' True when the listed user is the only one of level 25.
    ''' </summary>
    Private Function UltimoAdministrador(ByVal usuario As String) As Boolean
        Dim suyo As Boolean = False, otros As Integer = 0
        For Each fila As DataGridViewRow In dgusuarios.Rows
            If Val(fila.Cells(1).Value) = 25 Then
                If fila.Cells(0).Value = usuario Then suyo = True Else otros += 1
            End If
        Next
        Return suyo And otros = 0
    End Function

    Private Function EjecutaUsuario(ByVal sql As String, ByVal valores As Object()) As Boolean
        Return EjecutarConValores(sql, valores, "Usuarios") >= 0
    End Function

    Private Sub btnsalvar_Click(sender As Object, e As EventArgs) Handles btnsalvar.Click
        Dim usuario As String = txtuser.Text.Trim.ToLower
        If usuario = "" Then
            MsgBox("¡Debe especificar el nombre de Usuario!", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtuser.Focus()
            Exit Sub
        End If
        If nuevo And txtclave.Text = "" Then
            MsgBox("¡Debe especificar la Contraseña del Usuario!", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtclave.Focus()
            Exit Sub
        End If
        ' One "0"/"1" per option of the level, written without the leading space of the first-run
        ' master row, so that flag n is character n + 3 of Quien_Es.
        Dim flags As New System.Text.StringBuilder
        For i As Integer = 0 To chkpermisos.Items.Count - 1
            flags.Append(If(chkpermisos.GetItemChecked(i), "1", "0"))
        Next
        Dim hecho As Boolean
        If nuevo Then
            For Each fila As DataGridViewRow In dgusuarios.Rows
                If fila.Cells(0).Value = usuario Then
                    MsgBox("¡El Usuario [" & usuario & "] ya existe!", MsgBoxStyle.Exclamation, "Usuarios")
                    Exit Sub
                End If
            Next
            hecho = EjecutaUsuario("INSERT INTO usuarios(user, password, logsg, permisos, logsr) VALUES(@p0, SHA2(@p1,256), @p2, @p3, 0)", New Object() {usuario, txtclave.Text, NivelActual(), flags.ToString})
        Else
            If NivelActual() <> 25 And UltimoAdministrador(usuario) Then
                MsgBox("¡Debe quedar al menos un Usuario de nivel 25!", MsgBoxStyle.Exclamation, "Usuarios")
                Exit Sub
            End If
            If txtclave.Text = "" Then
                hecho = EjecutaUsuario("UPDATE usuarios SET logsg=@p0, permisos=@p1 WHERE user=@p2", New Object() {NivelActual(), flags.ToString, usuario})
            Else
                hecho = EjecutaUsuario("UPDATE usuarios SET logsg=@p0, permisos=@p1, password=SHA2(@p2,256) WHERE user=@p3", New Object() {NivelActual(), flags.ToString, txtclave.Text, usuario})
            End If
        End If
        If hecho Then
            MsgBox("¡Usuario [" & usuario & "] guardado satisfactoriamente!", MsgBoxStyle.Information, "Usuarios")
            ListarUsuarios()
            MostrarUsuario(usuario)
        End If
    End Sub

    Private Sub btneliminar_Click(sender As Object, e As EventArgs) Handles btneliminar.Click
        Dim usuario As String = txtuser.Text.Trim.ToLower
        If nuevo Or usuario = "" Then Exit Sub
        If UltimoAdministrador(usuario) Then
            MsgBox("¡Debe quedar al menos un Usuario de nivel 25!", MsgBoxStyle.Exclamation, "Usuarios")
            Exit Sub
        End If
        If MsgBox("¿Desea eliminar el Usuario [" & usuario & "]?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Usuarios") = MsgBoxResult.No Then Exit Sub
        If EjecutaUsuario("DELETE FROM usuarios WHERE user=@p0", New Object() {usuario}) Then
            ListarUsuarios()
            btnnuevo_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub Usuariosf_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
