''' <summary>
''' Datos del servidor, ingreso y usuarios, licencia, clave de soporte y control de cobro.
''' </summary>
Public Class SeguridadTests
    Public Sub New()
        Prueba.Base(False)
    End Sub

    ''' <summary>
    ''' Corre la acción y, la primera vez que se ve la ventana de ese nombre (o título), le aplica
    ''' hacer (para ventanas modales que no son MsgBox).
    ''' </summary>
    Private Sub ConVentana(ByVal nombre As String, ByVal hacer As Action(Of Form), ByVal accion As Action)
        Dim hecho As Boolean = False
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   If hecho Then Return
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If (f.Name = nombre OrElse f.Text = nombre) AndAlso f.Visible Then
                                           hecho = True
                                           hacer(f)
                                           Exit For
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
    End Sub

    Private Sub Teclear(ByVal caja As Control, ByVal tecla As Char)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(caja, New Object() {New KeyPressEventArgs(tecla)})
    End Sub

    Private Sub Ingresar(ByVal v As Form, ByVal usuario As String, ByVal clave As String)
        Dim p = DirectCast(v, pasword)
        p.cmbuser.Text = usuario : p.txtpasword.Text = clave
        Teclear(p.txtpasword, ChrW(13))
    End Sub

    Private Sub AgregarMaster()
        Ejecutar("INSERT INTO usuarios(user, password, logsg, permisos, logsr) VALUES('master',SHA2('0000',256),25,' " & StrDup(25, "1") & "',0)")
    End Sub

    <Fact>
    Public Sub ConfRutEscribeLoQueLeerInicioVuelveALeer()
        Dim f = Formas.ConfRut
        f.Show()
        Assert.Equal(RutaLocal.ToString, f.txtprincipal.Text)
        f.txtnombre.Text = "Oficina" : f.chkremoto.Checked = True
        f.txtserver.Text = "localhost" : f.txtbase.Text = NombreBase : f.txtnumbase.Text = ""
        f.txtclavebase.Text = "clave'1" : f.txtusuario.Text = Cuenta : f.txtclave.Text = Cuenta
        f.txtrespaldo.Text = RutaLocal.ToString & "Respaldo\" : f.txtcarpeta.Text = "2" : f.chktareas.Checked = True
        Ser_localHost = "" : DBGlobal = "" : UserD3xDRoot = "" : PassD3xDRoot = "" : EmpFolder = ""
        Dim vistos = Responder(Sub() f.btnsave.PerformClick())
        Assert.Equal({"Datos del Servidor: ¡Datos del Servidor guardados satisfactoriamente!"}, vistos)
        Assert.True(f.IsDisposed)
        Assert.Equal("localhost", Ser_localHost)
        Assert.Equal(NombreBase, DBGlobal)
        Assert.Equal(Cuenta, UserD3xDRoot)
        Assert.Equal(Cuenta, PassD3xDRoot)
        Assert.Equal("clave'1", Password_Global)
        Assert.Equal("Oficina", Fantasia.ToString)
        Assert.Equal("iAdmin2\", EmpFolder)
        Assert.Equal(RutaLocal.ToString & "Respaldo\", RutaBackup.ToString)
        Assert.True(WhereIam)
        Assert.True(NroInstancias)
        Assert.DoesNotContain("clave'1", IO.File.ReadAllText(RutaLocal.ToString & "Center/eLoad.ini"))
        Assert.True(IO.Directory.Exists(RutaMain.ToString & EmpFolder & "Cuentas"))
    End Sub

    <Fact>
    Public Sub CifradoIdaYVueltaEnUnaSolaLinea()
        Dim c As New Correo
        For Each texto As String In {"condominios", "abco€", "Clave ñandú 'x' \ / ~ [/EMP]"}
            Dim cifrado As String = c.EncriptarCadena(texto)
            Assert.DoesNotContain("'", cifrado)
            Assert.DoesNotContain(vbLf, cifrado)
            Assert.DoesNotContain("/~/", cifrado)
            Assert.NotEqual(texto, cifrado)
            Assert.Equal(texto, c.DesEncriptarCadena(cifrado))
        Next
        Assert.Equal("", c.DesEncriptarCadena(""))
        c.DesEncriptarCadena("texto que no salió del cifrado")
    End Sub

    <Fact>
    Public Sub SeguroPideLaClaveCreaMasterYRechazaUnaClaveErrada()
        WhitOutSafe = False
        Dim tras As String = ""
        ConVentana("pasword", Sub(v)
                                  Ingresar(v, "master", "1234")
                                  tras = DirectCast(v, pasword).lblpasw.Text
                                  Ingresar(v, "master", "0000")
                              End Sub, Sub() Seguro(6, ""))
        Assert.Equal("Usuario o Clave Incorrecta", tras)
        Assert.True(HRespA)
        Assert.Equal("master", UsuarioDiario)
        Assert.Equal("25", Strings.Left(Quien_Es, 2))
    End Sub

    <Fact>
    Public Sub UsuariosfAgregaUnUsuarioQueIngresaSinLaOpcionQueNoSeMarco()
        AgregarMaster()
        Dim f = Formas.Usuariosf
        f.Show()
        f.txtuser.Text = "Ana" : f.txtclave.Text = "clave1"
        f.cmbnivel.SelectedIndex = f.cmbnivel.FindString("24")
        For i As Integer = 1 To f.chkpermisos.Items.Count - 1
            f.chkpermisos.SetItemChecked(i, True)
        Next
        Responder(Sub() f.btnsalvar.PerformClick())
        f.Close()
        WhitOutSafe = False
        Dim vistos As List(Of String) = Nothing
        ConVentana("pasword", Sub(v) Ingresar(v, "ana", "clave1"), Sub() vistos = Responder(Sub() Seguro(1, "Configurar Producto")))
        Assert.Equal({"Usuario no Autorizado: Acceso denegado a este usuario"}, vistos)
        Assert.Equal("24" & "0" & StrDup(11, "1"), Quien_Es)
        ConVentana("pasword", Sub(v) Ingresar(v, "ana", "clave1"), Sub() Seguro(4, "Backup"))
        Assert.True(HRespA)
    End Sub

    <Fact>
    Public Sub UsuariosfCambiaYBorraUsuariosSinQuitarElUltimoNivel25()
        AgregarMaster()
        Ejecutar("INSERT INTO usuarios(user, password, logsg, permisos, logsr) VALUES('luis',SHA2('1111',256),10,'11',0)")
        Dim f = Formas.Usuariosf
        f.Show()
        f.MostrarUsuario("master")
        Dim vistos = Responder(Sub() f.btneliminar.PerformClick())
        Assert.Equal({"Usuarios: ¡Debe quedar al menos un Usuario de nivel 25!"}, vistos)
        f.MostrarUsuario("luis")
        Assert.True(f.chkpermisos.GetItemChecked(1))
        f.chkpermisos.SetItemChecked(1, False)
        f.txtclave.Text = "2222"
        Responder(Sub() f.btnsalvar.PerformClick())
        Assert.True(IngresoSafeKeyPass("luis", "2222"))
        Assert.Equal("1010", Quien_Es)
        Responder(Sub() f.btneliminar.PerformClick(), DialogResult.Yes)
        f.Close()
        Assert.Equal("master", Valor("SELECT GROUP_CONCAT(user) FROM usuarios"))
    End Sub

    <Fact>
    Public Sub SoloLaClaveDeSoporteDelCodigoAbreLasAccionesDeSoporte()
        For Each clave As String In {"1234", nUnlookey}
            Formas.PartnerKey.Show()
            Formas.PartnerKey.txtclave.Text = clave
            Responder(Sub() Formas.PartnerKey.btnok.PerformClick())
            Assert.Equal(clave = nUnlookey, SopDeclneNot)
        Next
        Ejecutar("INSERT INTO usuarios(user, password, logsg, permisos, logsr) VALUES('luis',SHA2('1111',256),10,'11',0)")
        Dim soporte As New SoportePrivAction
        Assert.True(soporte.YouClearPasword())
        Assert.True(IngresoSafeKeyPass("luis", "0000"))
        Assert.True(soporte.UpGradeDataBase(10))
        Assert.Equal(CStr(Val(MyDBersion) - 10), Valor("SELECT hdbmysqlversion FROM fijos WHERE hdecov=10"))
    End Sub

    <Fact>
    Public Sub CcobroDejaElBloqueoQueCobremosAplicaAlIniciar()
        Formas.ccobro.date1.Text = Formas.Main.lblfecaja.Text
        Formas.ccobro.Show()
        Formas.ccobro.txtcodigo.Text = "ABC123" : Formas.ccobro.txtcontacto.Text = "Oficina 555-1234"
        Responder(Sub() Formas.ccobro.btnsave.PerformClick())
        Dim archivo As String = RutaMain.ToString & "Errores/10106.co1"
        Assert.True(IO.File.Exists(archivo))
        Dim vistos As List(Of String) = Nothing
        ConVentana("Programa Bloqueado por falta de pago", Sub(v)
                                                              v.Controls.OfType(Of TextBox).First.Text = "abc123"
                                                              v.DialogResult = DialogResult.OK
                                                          End Sub, Sub() vistos = Responder(Sub() Cobremos()))
        Assert.Contains("Oficina 555-1234", vistos(0))
        Assert.Equal("Programa Desbloqueado: ¡Programa desbloqueado satisfactoriamente!", vistos(1))
        Assert.False(IO.File.Exists(archivo))
    End Sub

    <Fact>
    Public Sub SinLicenciaSeRechazanLaConfiguracionYLasFuncionesAvanzadas()
        Dim vistos = Responder(Sub() Formas.Setup.tlsave.PerformClick())
        Assert.Equal({"Datos de Empresa no registrados: ¡El Licenciamiento No está activado para esta Empresa!"}, vistos)
        Ejecutar("UPDATE fijos SET hempresaf='ADMINISTRADORA SOL' WHERE hdecov=10")
        Dim legal As Boolean = True
        ConVentana("roperos", Sub(v)
                                  Dim r = DirectCast(v, roperos)
                                  r.btnagree.PerformClick()
                                  r.txtenter.Text = "ADMINISTRADORA SOL" : r.txtrif.Text = "J123456789"
                                  r.RadioButton2.Checked = True
                                  r.btnext.PerformClick()
                                  r.Close()
                              End Sub, Sub() vistos = Responder(Sub() legal = Legaliza()))
        Assert.False(legal)
        Assert.Equal("Licencia en modo Demostrativo: ¡Función No disponible hasta activar el Programa!", vistos(0))
        Assert.Equal(2, vistos.Count)
        Assert.False(Ltrue)
        Assert.Equal(0, LdemoX)
        Assert.Equal("ADMINISTRADORA SOL", Valor("SELECT hempresaf FROM fijos WHERE hdecov=10"))
        IO.File.Delete(IO.Path.Combine(IO.Path.GetTempPath(), "isetempg606r.tmp"))
    End Sub
End Class
