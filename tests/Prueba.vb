Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ayudas comunes de las pruebas: una base nueva desde src/Condominios.sql, las variables globales
''' que el programa toma al arrancar y respuesta automática a los mensajes (MsgBox).
''' </summary>
Friend Module Prueba
    Friend ReadOnly Raiz As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Friend ReadOnly NombreBase As String = If(Environment.GetEnvironmentVariable("CONDO_TEST_DB"), "condominios_test")
    Friend Const Cuenta As String = "condominios"

    Friend ReadOnly Property Formas As Condominios.My.MyProject.MyForms
        Get
            Return Condominios.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Base de pruebas recién creada, carpetas del programa en una carpeta temporal, sesión de
    ''' un usuario nivel 25 y un conjunto activo (id 1) si se pide.
    ''' </summary>
    Friend Sub Base(Optional ByVal conConjunto As Boolean = True)
        Ser_localHost = "localhost"
        UserD3xDRoot = Cuenta
        PassD3xDRoot = Cuenta
        Using cnx As New MySqlConnection("Server=localhost;User ID=" & Cuenta & ";Password=" & Cuenta & ";Allow User Variables=true")
            cnx.Open()
            Using cmd As New MySqlCommand("DROP DATABASE IF EXISTS `" & NombreBase & "`; CREATE DATABASE `" & NombreBase & "`; USE `" & NombreBase & "`;" & IO.File.ReadAllText(IO.Path.Combine(Raiz, "src", "Condominios.sql")), cnx)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        DBGlobal = NombreBase
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "condo_" & NombreBase) & "/"
        If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        EmpFolder = "iAdmin\"
        For Each sub1 As String In {"", "Errores", "Ayuda", "Backup", "Docs_Send", "iAdmin/Data", "iAdmin/Servicios", "iAdmin/Cuentas", "Center"}
            IO.Directory.CreateDirectory(carpeta & sub1)
        Next
        RutaMain.Length = 0 : RutaMain.Append(carpeta)
        RutaLocal.Length = 0 : RutaLocal.Append(carpeta)
        RutaBackup.Length = 0 : RutaBackup.Append(carpeta & "Backup/")
        Yosoy = "PRUEBA"
        Quien_Es = "25" & StrDup(25, "1")
        WhitOutSafe = True
        HRespA = False
        Ltrue = False
        LdemoX = 0
        CodigoCountryMain = 862
        Formas.Main.lblfecaja.Text = Today.Date
        If conConjunto Then
            Ejecutar("INSERT INTO conjunto (cjid, cjnombre, cjrif, cjtipo) VALUES (1, 'RESIDENCIAS PRUEBA', 'J000000001', 5)")
            CheckListConjuntosAll()
        End If
    End Sub

    Friend Function Conexion() As MySqlConnection
        Dim cnx As New MySqlConnection("Server=localhost;Database=" & NombreBase & ";User ID=" & Cuenta & ";Password=" & Cuenta)
        cnx.Open()
        Return cnx
    End Function

    Friend Sub Ejecutar(ByVal sql As String)
        Using cnx = Conexion(), cmd As New MySqlCommand(sql, cnx)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Primer valor de la consulta como texto ("" si no hay filas).
    ''' </summary>
    Friend Function Valor(ByVal sql As String) As String
        Using cnx = Conexion(), cmd As New MySqlCommand(sql, cnx)
            Dim r = cmd.ExecuteScalar()
            Return If(r Is Nothing OrElse IsDBNull(r), "", r.ToString)
        End Using
    End Function

    ''' <summary>
    ''' Corre la acción contestando cada mensaje modal con la respuesta dada (o con la que
    ''' decida elegir según su texto) y devuelve los textos de los mensajes vistos.
    ''' </summary>
    Friend Function Responder(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes, Optional ByVal elegir As Func(Of String, DialogResult) = Nothing) As List(Of String)
        Dim vistos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                                           Dim texto As String = TextoDe(f)
                                           vistos.Add(texto)
                                           f.DialogResult = If(elegir Is Nothing, respuesta, elegir(texto))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Return vistos
    End Function

    ''' <summary>
    ''' Corre la acción y, cuando aparece el diálogo modal de tipo T, le aplica "dentro".
    ''' </summary>
    Friend Sub EnDialogo(Of T As Form)(ByVal accion As Action, ByVal dentro As Action(Of T))
        Dim hecho As Boolean = False
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing OrElse hecho Then Exit Sub
                                   hecho = True
                                   reloj.Stop()
                                   dentro(f)
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Assert.True(hecho, GetType(T).Name & " no se abrió")
    End Sub

    Private Function TextoDe(ByVal f As Form) As String
        Dim campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If campo IsNot Nothing Then Return f.Text & ": " & CStr(campo.GetValue(f))
        Return f.Text
    End Function
End Module
