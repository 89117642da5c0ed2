Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Configuración: datos de la empresa, países, tasas de cambio, correo, copia de seguridad y ayuda.
''' </summary>
Public Class ConfiguracionTests
    Public Sub New()
        Prueba.Base()
    End Sub

    <Fact>
    Public Sub SetupCargaFijosYSinLicenciaNoGuarda()
        Ejecutar("UPDATE fijos SET hempresaf='ADMINISTRADORA SOL' WHERE hdecov=10")
        Dim f = Formas.Setup
        Assert.Empty(Responder(Sub() f.Show()))
        Assert.Equal("ADMINISTRADORA SOL", f.txtnameenpresa.Text)
        Assert.Equal("REPUBLICA BOLIVARIANA DE VENEZUELA", f.cmbcountry.Text)
        f.tlmodif.PerformClick()
        f.txtnameenpresa.Text = "OTRA EMPRESA"
        Dim vistos = Responder(Sub() f.tlsave.PerformClick(), DialogResult.OK)
        Assert.Contains("Licenciamiento No está activado", Assert.Single(vistos))
        Assert.Equal("ADMINISTRADORA SOL", Valor("SELECT hempresaf FROM fijos WHERE hdecov=10"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PaisesDesconocidoDa862YUnNombreDaSuCodigo()
        CodigoCountryMain = 5
        PrepararFormatosdePaises()
        Assert.Equal(862, MyCodeCountry)
        Assert.Equal("RIF", IDpais.ToString)
        Assert.Equal("Bs.", MoneSimb.ToString)
        Assert.False(eDec)
        Formas.Setup.RellenarDataCountry_byCountryName("ESTADOS UNIDOS")
        Assert.Equal("840", Formas.Setup.lblidcountry.Text)
        Assert.Equal("EIN", Formas.Setup.lblelifisc.Text)
        Dim monedas As New ComboBox
        ListarMonedas(monedas, 1)
        Assert.Equal(11, monedas.Items.Count)
        Assert.Contains("USD $", monedas.Items.Cast(Of String))
        Formas.Setup.Dispose()
    End Sub

    <Fact>
    Public Sub CorreoGuardadoSeLeeIgualConLaClaveCifrada()
        Dim linea As String = "oficina@sol.example|127.0.0.1|2525|oficina@sol.example|Clave.Secreta|junta@sol.example|1|1|1"
        Dim c As New Correo
        Assert.True(c.Save_Correo(linea))
        Assert.Equal(linea, c.Open_Correo())
        Dim archivo As String = IO.Directory.GetFiles(RutaMain.ToString & "iAdmin/Data").Single
        Assert.DoesNotContain("Clave.Secreta", IO.File.ReadAllText(archivo))
    End Sub

    <Fact>
    Public Sub CorreoLlegaAlServidorConSuAnexoYFallaSinServidor()
        Dim puerto As Integer = PuertoLibre()
        Assert.True(New Correo().Save_Correo("oficina@sol.example|127.0.0.1|" & puerto & "|oficina@sol.example|clave|junta@sol.example|0|0|0"))
        Dim anexo As String = RutaLocal.ToString & "Docs_Send/recibo_prueba.txt"
        IO.File.WriteAllText(anexo, "recibo 15")
        Dim salida As String
        Using sink As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-u -m smtpd -n -c DebuggingServer 127.0.0.1:" & puerto) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim leido = sink.StandardOutput.ReadToEndAsync()
            Try
                Dim espera As Stopwatch = Stopwatch.StartNew
                Do Until Escucha(puerto) OrElse espera.ElapsedMilliseconds > 15000
                    Threading.Thread.Sleep(100)
                Loop
                Dim f = Formas.enviarcorreo
                f.txtrecip.Text = "Propietario@Sol.example"
                f.TextBox1.Text = "Recibo de Condominio Nro. 15"
                f.TextBox2.Text = anexo
                f.TextBox3.Text = "Enviamos ANEXO Recibo"
                f.Show()
                Assert.Contains("¡Correo enviado Satisfactoriamente!", Assert.Single(Responder(Sub() f.btnenviar.PerformClick(), DialogResult.OK)))
                Assert.True(New Correo().Enviar_correo("", "Prueba de configuracion", "cuerpo", "", ""))
            Finally
                sink.Kill()
                sink.WaitForExit()
            End Try
            salida = leido.Result
        End Using
        Assert.Contains("Subject: Recibo de Condominio Nro. 15", salida)
        Assert.Contains("propietario@sol.example", salida)
        Assert.Contains("recibo_prueba.txt", salida)
        Assert.Contains("To: junta@sol.example", salida)
        Assert.False(New Correo().Enviar_correo("junta@sol.example", "sin servidor", "cuerpo", "", ""))
    End Sub

    <Fact>
    Public Sub TasaChangeGuardaLasTasasEnFijos()
        Assert.True(CargarSetupValues())
        Dim f = Formas.TasaChange
        f.Show()
        f.txtmontoa.Text = "36,5"
        f.txtmontob.Text = "40"
        Assert.Contains("Redefinidas Satisfactoriamente", Assert.Single(Responder(Sub() f.btnok.PerformClick(), DialogResult.OK)))
        Assert.Equal(36.5, CDbl(Valor("SELECT hvmone2 FROM fijos WHERE hdecov=10")))
        Assert.Equal(40, CDbl(Valor("SELECT hvmone3 FROM fijos WHERE hdecov=10")))
        Assert.Equal(36.5, Vmone1)
    End Sub

    <Fact>
    Public Sub TasaDesdeMainNoAbreSiSeCancelaLaClave()
        Assert.True(CargarSetupValues())
        ' Como tras el arranque: Seguro(6) dejó HRespA en True y la clave se pide.
        WhitOutSafe = False : HRespA = True
        Dim vistas As New List(Of String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.Visible AndAlso f.Name = "pasword" Then
                                           vistas.Add(f.Name)
                                           GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(DirectCast(f, pasword).txtpasword, New Object() {New KeyPressEventArgs(ChrW(27))})
                                       ElseIf f.Visible AndAlso f.Name = "TasaChange" Then
                                           vistas.Add(f.Name) : f.Close()
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Formas.Main.DefinirTasaDeCambioDeMonedasToolStripMenuItem.PerformClick()
        reloj.Stop()
        Assert.Equal({"pasword"}, vistas)
    End Sub

    <Fact>
    Public Sub BackupCopiaEnLaCarpetaElegida()
        Dim f = Formas.backup
        f.Show()
        Assert.Equal(RutaBackup.ToString, f.txtcarpeta.Text)
        Dim carpeta As String = RutaMain.ToString & "otra_copia/"
        f.txtcarpeta.Text = carpeta
        Assert.Contains("Satisfactoriamente", Assert.Single(Responder(Sub() f.btnbackup.PerformClick(), DialogResult.OK)))
        Assert.Single(IO.Directory.GetFiles(carpeta, "*.sql"))
        f.Close()
    End Sub

    <Fact>
    Public Sub AyudaAbreLasPaginasQueTraeElPrograma()
        RutaMain.Length = 0 : RutaMain.Append(AppDomain.CurrentDomain.BaseDirectory & "/")
        For Each pagina As String In {"indice", "reportes"}
            Assert.Empty(Responder(Sub() showhelp1(pagina)))
            Assert.True(Formas.web1.Visible)
            Assert.Contains("Tema (" & pagina & ")", Formas.web1.Text)
            Formas.web1.Close()
        Next
    End Sub

    Private Function PuertoLibre() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    Private Function Escucha(ByVal puerto As Integer) As Boolean
        Try
            Using c As New TcpClient("127.0.0.1", puerto)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function
End Class
