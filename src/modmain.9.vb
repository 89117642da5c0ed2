Imports MySql.Data.MySqlClient
Imports System.Text

Partial Module modmain
    ''' <summary>
    ''' Conexión, tabla, comando y adaptador compartidos por todas las pantallas. CN_Close sólo
    ''' cierra CoN: la cadena de conexión se conserva y Fill puede volver a abrirla.
    ''' </summary>
    Friend CoN As New MySqlConnection
    Friend MyData As New DataTable
    Friend MyCommand As New MySqlCommand
    Friend MyAdapter As New MySqlDataAdapter

    Private Function CadenaConexion(ByVal servidor As String, ByVal usuario As String, ByVal clave As String, ByVal basedatos As String) As String
        Dim iCSB As New MySqlConnectionStringBuilder
        With iCSB
            .Server = servidor
            .UserID = usuario
            .Password = clave
            If basedatos <> "" Then .Database = basedatos
            .ConnectionTimeout = 240
        End With
        Return iCSB.ToString
    End Function

    ''' <summary>
    ''' Deja CoN abierta contra la base indicada. False ante cualquier fallo.
    ''' </summary>
    Friend Function ConectaLe(ByVal servidor As String, ByVal usuario As String, ByVal clave As String, ByVal basedatos As String) As Boolean
        Try
            CN_Close(CoN)
            CoN.ConnectionString = CadenaConexion(servidor, usuario, clave, basedatos)
            CoN.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Friend Sub CN_Close(ByVal conexion As MySqlConnection)
        Try
            If conexion.State <> ConnectionState.Closed Then conexion.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ejecuta una sentencia en su propia conexión, sin tocar MyData ni MyCommand. Con registrar = 1
    ''' un fallo queda en Errores.
    ''' </summary>
    Friend Function CrearVarios(ByVal sentencia As String, ByVal registrar As Integer) As Boolean
        Try
            Using cnx As New MySqlConnection(CadenaConexion(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal))
                cnx.Open()
                Using cmd As New MySqlCommand(sentencia, cnx)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            If registrar = 1 Then Errores_locales(Err.Number.ToString, ex.Message, sentencia)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ejecuta en CoN una sentencia cuyos valores van como parámetros @p0, @p1... Devuelve el id
    ''' creado (0 si no crea ninguno), o -1 ante un error, que se muestra con el título dado.
    ''' </summary>
    Friend Function EjecutarConValores(ByVal sql As String, ByVal valores As Object(), ByVal titulo As String) As Long
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return -1
        MyCommand.Connection = CoN
        MyCommand.CommandText = sql
        MyCommand.Parameters.Clear()
        For n As Integer = 0 To valores.Length - 1
            MyCommand.Parameters.AddWithValue("@p" & n, valores(n))
        Next
        Try
            MyCommand.ExecuteNonQuery()
            EjecutarConValores = MyCommand.LastInsertedId
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, titulo)
            EjecutarConValores = -1
        End Try
        MyCommand.Parameters.Clear()
        CN_Close(CoN)
    End Function

    ''' <summary>
    ''' Lleva la base de datos de la versión dada a MyDBersion. El esquema 16 es el primero que
    ''' distribuye el programa, así que sólo queda registrar la versión.
    ''' </summary>
    Friend Function ActualizarBasedeDatos(ByVal version As Integer) As Boolean
        Try
            Using cnx As New MySqlConnection(CadenaConexion(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal))
                cnx.Open()
                Using cmd As New MySqlCommand("UPDATE fijos SET hdbmysqlversion=@v WHERE hdecov=10", cnx)
                    cmd.Parameters.AddWithValue("@v", CInt(MyDBersion))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            MsgBox("¡No se pudo actualizar la Base de Datos de la versión " & version & "!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Actualizar Base de Datos")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prueba una vez el servidor y la base configurados, dice al usuario qué falló y le ofrece
    ''' corregir los Datos del Servidor (valen desde el próximo inicio).
    ''' </summary>
    Friend Sub TestConecctions()
        Try
            Using cnx As New MySqlConnection(CadenaConexion(Ser_localHost, UserD3xDRoot, PassD3xDRoot, ""))
                cnx.Open()
                cnx.ChangeDatabase(DBGlobal)
            End Using
        Catch ex As Exception
            Dim revisar As MsgBoxResult = MsgBox("¡No se puede conectar con el Servidor de Datos!" & vbCrLf & "Servidor: " & Ser_localHost & vbCrLf & "Base de Datos: " & DBGlobal & vbCrLf & ex.Message & vbCrLf & vbCrLf & "¿Desea revisar los Datos del Servidor?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "Servidor de Datos")
            If revisar = MsgBoxResult.Yes Then ConfRut.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Copia la base con mysqldump (de la carpeta RutaMysqlS) en RutaBackup, o en carpeta si no
    ''' está vacía. True cuando queda un archivo con datos.
    ''' </summary>
    Friend Function MakeAccionBackup(ByVal carpeta As String, ByVal basedatos As String, ByVal rif As String) As Boolean
        Try
            If carpeta = "" Then carpeta = RutaBackup.ToString
            My.Computer.FileSystem.CreateDirectory(carpeta)
            ' mysqldump es un programa aparte: recibe las rutas con el separador del sistema.
            Dim archivo As String = IO.Path.Combine(carpeta, ReemP(rif) & "_" & basedatos & "_" & Format(Now, "yyyyMMdd_HHmmss") & ".sql").Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim programa As String = "mysqldump"
            If RutaMysqlS.ToString.Trim("\"c, "/"c) <> "" Then programa = IO.Path.Combine(RutaMysqlS.ToString, programa).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim info As New ProcessStartInfo(programa, "--host=" & Ser_localHost & " --user=" & UserD3xDRoot & " --result-file=""" & archivo & """ " & basedatos)
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.EnvironmentVariables("MYSQL_PWD") = PassD3xDRoot
            Using proceso As Process = Process.Start(info)
                proceso.WaitForExit()
                If proceso.ExitCode <> 0 Then Return False
            End Using
            Return My.Computer.FileSystem.FileExists(archivo) AndAlso My.Computer.FileSystem.GetFileInfo(archivo).Length > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Elimina la base de datos indicada (Seguridad código 26).
    ''' </summary>
    Friend Function Dkill_dBase(ByVal basedatos As String) As Boolean
        Return CrearVarios("DROP DATABASE `" & Replace(basedatos, "`", "``") & "`", 1)
    End Function
End Module
