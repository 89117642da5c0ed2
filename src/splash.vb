''' <summary>
''' Runs the application's startup sequence once the splash is shown, showing a title and message
''' for each step and sleeping the given milliseconds after it. The steps are a single-instance
''' check (skipped when NroInstancias is set), path setup with the ConfRut dialog if LeerInicio
''' fails, a database version check, setup values, local configuration, a local backup and a remote
''' backup only when RoutInCloud is non-empty, and a license check that labels the splash as
''' activated or demo. Main is then shown, while a failed version or setup check ends the process
''' through End.
''' </summary>
Public NotInheritable Class splash
    ' Vars
    Const dayback1 = "Tuesday"
    Const dayback2 = "Sunday"

    Private Sub App_Previntance()
        If NroInstancias Then
            UsuarioWin = Environment.UserName.ToString
            Exit Sub
        End If
        Dim allowInstance As Process() = Process.GetProcessesByName(Application.ProductName.ToString)

        If allowInstance.Length > 1 Then
            MsgBox("Ya se está ejecutando una instancia de Sistemas DordaBex - Condominios ", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "Sistemas DordaBex - Condominios ")
            Application.Exit()
            End
        End If
    End Sub

    Private Sub mustradatos(etitulo As String, eexplica As String, tim1 As Integer)
        lbltitle.Text = etitulo
        lblexplica.Text = eexplica
        Me.Refresh()

        System.Threading.Thread.Sleep(tim1)
    End Sub

    Private Sub splash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblVersion.Text = "Versión: 1.0.9"
        lblCopyright.Text = "© 2025 Sistemas DordaBex. Reservados todos los derechos"
    End Sub

    Private Sub Ifail()
        Dim paramdat As New ParamOnlyDordaBex
        If paramdat.YesIniciarParamDataD3All(RifEmpresa.ToString, False) Then
            lblstuck.Text = NombreEmpresa.ToString
            lblfecha.Text = "¡Licencia Activada!"
            mustradatos("Licencia Validada", "Revisado Satisfactoriamente!....", 20)
        Else
            lblstuck.Text = "Licencia sin Activar"
            lblfecha.Text = "¡DEMO!"
            mustradatos("Licencia sin Validar", "Modo demostrativo!....", 20)
        End If
    End Sub

    Private Sub SIniciar()
        RutaLocal.Length = 0
        RutaLocal.Append(My.Application.Info.DirectoryPath)
        If Strings.Right(RutaLocal.ToString, 1) <> "\" Then
            RutaLocal.Append("\")
        End If
        Yosoy = My.Computer.Name.ToUpper

        RutaMysqlS.Length = 0
        RutaMysqlS.Append(ApropiateMysqlVersions(Replace(My.Computer.FileSystem.SpecialDirectories.ProgramFiles, " (x86)", "") & "\MySQL\"))

        If Not LeerInicio() Then ' Si no lo consiguio
            Me.Visible = False
            ConfRut.btnexit.Text = "Salir"
            ConfRut.ShowDialog()
            Me.Visible = True
        End If
    End Sub

    Private Sub splash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'cuando el formulario se ha terminado de cargar
        Me.Refresh()
        mustradatos("Iniciando Verificación de Instancia", "Revisando....>", 200)
        App_Previntance()
        mustradatos("Abriendo Configuración de Punto", "Iniciando....>", 100)
        SIniciar()
        mustradatos("Probando Base de Datos", "Iniciando....>", 100)

        mustradatos("Validando Base de Datos", "Conectando e Iniciando....>", 100)
        If VerificarVerDB() Then
            mustradatos("Preparando Servidor", "Iniciando....>", 100)
            If CargarSetupValues() Then
                mustradatos("Cargando Configuración Local", "Iniciando Configuración....>", 100)
                CONF_LOCAL_open()
                mustradatos("Creando Punto de Restauración Local", "En proceso!....", 100)
                If MakeAccionBackup("", DBGlobal, RifEmpresa.ToString) Then
                    mustradatos("Punto Restauración Local", "Creado Satisfactoriamente!....", 10)
                Else
                    mustradatos("Punto Restauración Local fallido", "No se pudo realizar!....", 10)
                End If
                If RoutInCloud.ToString <> "" Then
                    mustradatos("Creando Punto de Restauración Remoto", "En proceso!....", 100)
                    If MakeAccionBackup(RoutInCloud.ToString, DBGlobal, RifEmpresa.ToString) Then
                        mustradatos("Punto Restauración Remoto", "Creado Satisfactoriamente!....", 10)
                    Else
                        mustradatos("Punto Restauración Remoto fallido", "No se pudo realizar!....", 10)
                    End If
                Else
                    mustradatos("Punto Restauración Remoto fallido", "No existe ruta remota!....", 10)
                End If
                mustradatos("Revisando Licenciamiento", "Chequeando....>", 200)
                Ifail()
                mustradatos("Revisando Conexiones de Red Activa", "Verificando Conexión ....>", 100)
                Main.Show()
            Else
                MsgBox("¡Existe un error en la tabla principal de la base de Datos!", vbExclamation, "Verifique la versión de la base de datos")
                End
            End If
        Else
            mustradatos("Cancelando Requerimiento de Servidor", "Reintentando....>", 100)
            End
        End If
    End Sub
End Class
