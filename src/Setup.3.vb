' Form logic for company setup. Saving runs a license check, a country check, automatic
' corrections and currency checks, then sends one UPDATE to the fijos row with hdecov=10, reloads
' the setup values and local configuration, and closes the form. The country lookup fills
' lblidcountry, which the save then reads, so the country must be resolved before saving. Mail
' settings are saved as one pipe-delimited string by Save_Correo and read back by position in
' AbrirCF_CorreoLocal. Support actions reset passwords, roll back the database version or remove
' this machine's activation, and the password reset and rollbacks append a tab-separated line to a
' monthly log file.
Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    Private Sub tlsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsave.Click
        ' When Ltrue is False, the RIF is checked with YesIniciarParamDataD3All. The save stops
        ' only if that check fails and LdemoX is 0, and in that case the name box is first
        ' overwritten with a fixed demo name. Any other LdemoX value continues to the country
        ' check.
        If Ltrue = False Then 'License
            Dim LMemoD3x As New ParamOnlyDordaBex
            If LMemoD3x.YesIniciarParamDataD3All(txtrifempresa.Text, True) = False Then
                If LdemoX = 0 Then
                    txtnameenpresa.Text = "Demo Sistemas DordaBex"
                    MsgBox("¡El Licenciamiento No está activado para esta Empresa!", MsgBoxStyle.Exclamation, "Datos de Empresa no registrados")
                    Exit Sub
                End If
            End If
        End If
        ' The country must be chosen because hintg is saved from lblidcountry, which only a
        ' country lookup fills. The form switches to the Formatos tab, where the country box is.
        If cmbcountry.Text = "" Then
            MsgBox("¡Debe escoger el nombre de Pais!", MsgBoxStyle.Exclamation, "Nombre del Pais")
            tab1.SelectTab(2)
            Exit Sub
        End If

        Dim Corr As New Correo

        'Correcciones Automaticas
        txtrifempresa.Text = RifEmpresa.ToString
        ' Non-numeric exchange values become 0 so the CDbl calls below cannot throw. With
        ' chkSiPvpOtra checked, that 0 then fails the <= 0 test: "abc" becomes 0, and the save
        ' stops with the Moneda B message.
        If IsNumeric(txtvalormoneda2.Text) = False Then
            txtvalormoneda2.Text = 0
        End If
        If IsNumeric(txtvalormoneda3.Text) = False Then
            txtvalormoneda3.Text = 0
        End If
        If chkSiPvpOtra.CheckState = CheckState.Checked Then
            ' Or evaluates both sides, so CDbl still runs when the combo is empty; it cannot throw
            ' here because the text was already made numeric above.
            If cmbmoneda2.Text = "" Or CDbl(txtvalormoneda2.Text) <= 0 Then
                MsgBox("Valores incorrectos para La Moneda B y el valor de Cambio", MsgBoxStyle.Exclamation, "Moneda B con inconsistencia de Valores")
                Exit Sub
            End If
            If cmbmoneda3.Text = "" Or CDbl(txtvalormoneda3.Text) <= 0 Then
                MsgBox("Valores incorrectos para La Moneda C y el valor de Cambio", MsgBoxStyle.Exclamation, "Moneda C con inconsistencia de Valores")
                Exit Sub
            End If
        End If
        'fin correcciones automaticas

        If CrearVarios("UPDATE fijos SET hempresaf='" & UCase(Replace(txtnameenpresa.Text, "'", "")) & "',hregistro= '%" & Corr.EncriptarCadena(Replace(txtrifempresa.Text.ToUpper, "'", "'")) & "', hdireccion='" & Strings.Left(Replace(txtdireccione.Text, "'", ""), 200) & "', htelefono='" & Strings.Left(Replace(txttelefonoe.Text, "'", ""), 60) & "',hcorreo='" & Replace(txtcorreo.Text, "'", "") & "',hmensaje1='" & Replace(txtmensajeA.Text, "'", "") & "', hintg=" & Val(lblidcountry.Text) & ",hintegra='" & Replace(txtmensajeB.Text, "'", "") & "',hsocial='" & Replace(txtsocialnet.Text, "'", "") & "',hbanco='" & Replace(txtbancogral.Text, "'", "") & "',hnrocuenta='" & Replace(txtcuentagral.Text, "'", "") & "',hvacio0=" & chkcopy.CheckState & ",hvacio1=" & chkcoletilla.CheckState & ", hvacio2=" & DevRecibType(cmbrecibomodel.Text) & ",hvacio3=" & chkSiPvpOtra.CheckState & ",hiva1=0,hiva2=0,hiva3=0,hiva4=0,hiva5=0,hfmone1='" & Replace(cmbmoneda.Text, "'", "") & "',hfmone2='" & Replace(cmbmoneda2.Text, "'", "") & "',hfmone3='" & Replace(cmbmoneda3.Text, "'", "") & "',hvmone2=" & PrepararMontosDBLparaDB(CDbl(txtvalormoneda2.Text)) & ",hvmone3=" & PrepararMontosDBLparaDB(CDbl(txtvalormoneda3.Text)) & " where hdecov=10;", 0) = True Then
            MsgBox("¡Los cambios se han realizado satisfactoriamente!" & vbCrLf & "Debe cerrar y Abrir nuevamente el programa, para aplicar la configuración", MsgBoxStyle.Information, "Configuración Realizada")
            ' The order is reload setup values, close local configuration, then reopen it. After
            ' the license-mode notice the form is closed and disposed, so no code may touch its
            ' controls afterwards.
            CargarSetupValues()
            CONF_LOCAL_closed()
            CONF_LOCAL_open()
            If LdemoX = 1 Then
                MsgBox("¡Licencia en Modo DEMOSTRATIVO por 30 días!", MsgBoxStyle.Exclamation, "Licencia en Modo DEMOSTRATIVO")
            ElseIf LdemoX = 2 Then
                MsgBox("¡Licencia en Modo Emprendedor!", MsgBoxStyle.Exclamation, "Licencia en Modo Emprendedor")
            End If
            Me.Close()
            Me.Dispose()
        Else
            MsgBox("¡No se han ejecutado los cambios porque existen errores de datos!", MsgBoxStyle.Exclamation, "Configuración Fallida")
        End If
    End Sub

    Private Sub tlexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlexit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub pboxlogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pboxlogo.Click
        opl1.Title = "Seleccionar Imagen como logotipo ... "
        opl1.Filter = "Imagenes (*.Jpg, Png, Gif, Bmp) |*.jpg; *.png; *.Gif; *.bmp"
        Try
            If opl1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The old image is held and disposed only after the new one is assigned, so the
                ' PictureBox never points at a disposed image. If FromFile throws, the swap never
                ' happens and the old image stays in place.
                Dim imgAnterior As Image = pboxlogo.Image
                pboxlogo.Image = Image.FromFile(opl1.FileName)
                If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
                ' The chosen file is resized to 150x150 and written as logo1.jpg under the
                ' company's Servicios folder. If that fails, the preview is cleared so the form
                ' does not show a logo that was never stored.
                If CambiarImagePr(opl1.FileName, 150, 150, RutaMain.ToString & EmpFolder & "Servicios\logo1.jpg") = False Then
                    pboxlogo.Image.Dispose()
                    pboxlogo.Image = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbcountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcountry.SelectedIndexChanged
        ' Acting only when the combo has focus means a user selection triggers the lookup.
        ' RellenarDataCountry_ByID setting cmbcountry.Text from code does not run it again.
        If cmbcountry.Focused = False Then
            Exit Sub
        End If
        RellenarDataCountry_byCountryName(cmbcountry.Text)
    End Sub
    ''' <summary>
    ''' Two-step lookup: the name is turned into an integer code by
    ''' Dev_Code_Countries_IntegratedINT, and the code then fills the labels.
    ''' </summary>
    Public Sub RellenarDataCountry_byCountryName(ByVal nnombreCountry As String)
        Dim obt As New Prod_listados
        Dim iasss As Integer = obt.Dev_Code_Countries_IntegratedINT(nnombreCountry)
        RellenarDataCountry_ByID(iasss)
    End Sub
    ''' <summary>
    ''' Fills lblidcountry, which tlsave_Click turns into hintg through Val. The combo text is reset
    ''' to the name held in the country data. lblmonesimbol1 shows the long symbol, a space, then
    ''' the short symbol.
    ''' </summary>
    Public Sub RellenarDataCountry_ByID(ByVal piasss As Integer)
        Dim Obt As New Prod_listados
        Dim DtsPais As DataCountryIntegred = Obt.Dev_Data_Integrated_Countries(piasss)
        lblidcountry.Text = DtsPais.codigoNumPaisSTR
        lblelifisc.Text = DtsPais.nombreIdentificaPaisRifNitSTR
        lbltaxname.Text = DtsPais.nombreIMpuestoSTR
        lblmonesimbol1.Text = DtsPais.monedaSimboloLargoPaisSTR & " " & DtsPais.monedaSimboloCortoPaisSTR
        cmbcountry.Text = DtsPais.nombrPaisSTR
    End Sub

    Private Sub chkall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkall.CheckedChanged
        ' The same focus guard keeps changes made in code from cascading into marcarTodas.
        If chkall.Focused = False Then
            Exit Sub
        End If
        marcarTodas(chkall.CheckState)
    End Sub
    ''' <summary>
    ''' Only a1 is read. Each of the eight payment boxes (1, 2, 3, 7, 8, 9, 10 and 12) takes the
    ''' state DevuelveParametroCobroyPago returns for its number.
    ''' </summary>
    Public Sub LLenarLosMedios(ByVal a1 As String, ByVal a2 As String)
        chp1.CheckState = DevuelveParametroCobroyPago(1, a1)
        chp2.CheckState = DevuelveParametroCobroyPago(2, a1)
        chp3.CheckState = DevuelveParametroCobroyPago(3, a1)
        chp7.CheckState = DevuelveParametroCobroyPago(7, a1)
        chp8.CheckState = DevuelveParametroCobroyPago(8, a1)
        chp9.CheckState = DevuelveParametroCobroyPago(9, a1)
        chp10.CheckState = DevuelveParametroCobroyPago(10, a1)
        chp12.CheckState = DevuelveParametroCobroyPago(12, a1)
    End Sub
    ''' <summary>
    ''' Sets the same eight boxes as LLenarLosMedios to one state. The CheckState property rejects
    ''' values outside 0 to 2.
    ''' </summary>
    Public Sub marcarTodas(ByVal ncosa As Integer)
        chp1.CheckState = ncosa
        chp2.CheckState = ncosa
        chp3.CheckState = ncosa
        chp7.CheckState = ncosa
        chp8.CheckState = ncosa
        chp9.CheckState = ncosa
        chp10.CheckState = ncosa
        chp12.CheckState = ncosa
    End Sub

    Private Sub BtnResetKets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetKets.Click
        ' Only an explicit No stops the reset; any other result goes on.
        Dim Resulto As Short = MsgBox("¿Desea resetear todas las claves y accesos de seguridad?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Resetear Claves")
        If Resulto = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The reset runs only when SopDeclneNot is True; otherwise the handler ends with no
        ' message.
        If SopDeclneNot = True Then
            Dim spad As New SoportePrivAction
            If spad.YouClearPasword = True Then
                ' The log path is Cuentas\Log plus the cash date from its fourth character with
                ' slashes removed. A date shaped dd/MM/yyyy becomes MMyyyy, giving one log file
                ' per month. Each entry holds date, time, daily user, an empty field, Yosoy, the
                ' action, the Windows user and a trailing tab.
                GuardarCualquierDato_Append(RutaMain.ToString & EmpFolder & "Cuentas\Log" & Replace(Mid(Main.lblfecaja.Text, 4), "/", "") & ".log", Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab & UsuarioDiario & vbTab & vbTab & Yosoy & vbTab & "Cambio maestro de Password(Todos los Uusarios)" & vbTab & UsuarioWin & vbTab)
                MsgBox("¡Cambio realizado Satisfactoriamente!", MsgBoxStyle.Information, "Cambio Realizado en Cliente")
            Else
                MsgBox("¡Cambio No Realizado!", MsgBoxStyle.Exclamation, "Cambio No Realizado")
            End If
        End If
    End Sub

    Private Sub btnAtrasar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtrasar1.Click
        ' The question is asked before the SopDeclneNot check, so when that flag is False the
        ' answer is collected and nothing happens.
        Dim Resultp = MsgBox("¿Esta seguro que desea atrasar 1 nivel de la versión de la Base de Datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atrasar Versión Base de Datos")
        If SopDeclneNot = True Then
            If Resultp = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim spad As New SoportePrivAction
            ' UpGradeDataBase gets the number of levels: 1 here and 10 in btnAtrasar10_Click.
            ' Success is logged in the same format as the password reset.
            If spad.UpGradeDataBase(1) = True Then
                GuardarCualquierDato_Append(RutaMain.ToString & EmpFolder & "Cuentas\Log" & Replace(Mid(Main.lblfecaja.Text, 4), "/", "") & ".log", Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab & UsuarioDiario & vbTab & vbTab & Yosoy & vbTab & "Reparación atrasada a la base de Datos" & vbTab & UsuarioWin & vbTab)
                MsgBox("Base de Datos atrasada a 1 nivel Satisfactoriamente", MsgBoxStyle.Information, "Corregido")
            Else
                MsgBox("¡Cambio No Realizado!", MsgBoxStyle.Exclamation, "Cambio No Realizado")
            End If
        End If
    End Sub

    Private Sub btnImplemenCtrlCobro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImplemenCtrlCobro.Click
        Dim Resultp As Short = MsgBox("¿Crear un control de cobro?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Control de cobro")
        If Resultp = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The dialog receives Main's cash date before it is shown modally.
        ccobro.date1.Text = Main.lblfecaja.Text
        ccobro.ShowDialog()
    End Sub

    Private Sub btnKillAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKillAct.Click
        Dim ResultX = MsgBox("¡Esta función elimina la activación del equipo Actual, ¿Desea continuar con el proceso?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Quitar Activación de este Equipo")
        If ResultX = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Removing the activation requires Working_Local to return True.
        If Working_Local() = False Then
            MsgBox("¡Este programa debe Ejecutarse como Administrador!", MsgBoxStyle.Exclamation, "Permisos denegados")
            Exit Sub
        End If
        Dim ApForm As New ParamOnlyDordaBex
        ' The success message appears only when DeleteActMain returns True. The End statement
        ' after it terminates the program in either case.
        If ApForm.DeleteActMain(RifEmpresa.ToString) Then
            MsgBox("Activación Eliminada de este equipo, el Programa se cerrará", MsgBoxStyle.Exclamation, "Proceso Satisfactorio")
        End If
        End
    End Sub

    Private Sub btnAtrasar10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtrasar10.Click
        ' Same flow as btnAtrasar1_Click, but rolls back ten levels.
        Dim Resultp = MsgBox("¿Esta seguro que desea atrasar 10 nivel de la versión de la Base de Datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atrasar Versión Base de Datos")
        If SopDeclneNot = True Then
            If Resultp = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim spad As New SoportePrivAction
            If spad.UpGradeDataBase(10) = True Then
                GuardarCualquierDato_Append(RutaMain.ToString & EmpFolder & "Cuentas\Log" & Replace(Mid(Main.lblfecaja.Text, 4), "/", "") & ".log", Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab & UsuarioDiario & vbTab & vbTab & Yosoy & vbTab & "Reparación atrasada a la base de Datos" & vbTab & UsuarioWin & vbTab)
                MsgBox("Base de Datos atrasada a 10 nivel Satisfactoriamente", MsgBoxStyle.Information, "Corregido")
            Else
                MsgBox("¡Cambio No Realizado!", MsgBoxStyle.Exclamation, "Cambio No Realizado")
            End If
        End If
    End Sub
    Private Function DatosEmpresaPHP() As String
        ' Builds a centered HTML block with the name and RIF in bold, then the second message,
        ' social network, address and phones. Made_php_Conf receives it as the company header.
        Dim st1256 As String = "<p align=""center""><strong>" & NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "</strong> <br><strong>" & txtmensajeB.Text & "</strong><br><strong>" & txtsocialnet.Text & "</strong><br>" & txtdireccione.Text & "<br>Teléfonos: <strong>" & txttelefonoe.Text & "</strong></p><br>"
        Return st1256
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Checks run in this order: recipient, port, password when a user is given, and user when
        ' chkssl is checked. The first failure shows its message and focuses that box. The port is
        ' only checked for being empty.
        If txtrecip.Text = vbNullString Then
            MsgBox("Debe incluir la dirección de correo que recibe el mensaje", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtrecip.Focus()
        ElseIf txtmailport.Text = "" Then
            MsgBox("¡Debe escribir un Numero de Puerto valido!", MsgBoxStyle.Information, "Numero de puerto")
            txtmailport.Focus()
        ElseIf txthostuser.Text <> "" And txthostpassword.Text = "" Then
            MsgBox("¡Debe escribir una contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostpassword.Focus()
        ElseIf chkssl.CheckState = 1 And txthostuser.Text = "" Then
            MsgBox("¡Debe escribir un nombre de usuario y contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostuser.Focus()
        Else
            If txtfrom.Text = vbNullString Then
                txtfrom.Text = txthostuser.Text
            End If
            Dim Corr As New Correo
            ' Nine pipe-separated fields are saved: user, SMTP host, port, user again, password,
            ' recipient, then the chkssl state three times. txtfrom is not part of the string.
            If Corr.Save_Correo(txthostuser.Text & "|" & txtstmp.Text & "|" & txtmailport.Text & "|" & txthostuser.Text & "|" & txthostpassword.Text & "|" & txtrecip.Text & "|" & chkssl.CheckState & "|" & chkssl.CheckState & "|" & chkssl.CheckState) Then
                ' The test mail is attempted only after the save succeeds; if Save_Correo fails,
                ' the user gets no message.
                If Corr.Enviar_correo("", "Verificando Estado de Configuración Sistemas DordaBex - Condominios ", "Correo enviado para prueba de: " & NombreEmpresa.ToString, "", "") = True Then
                    MsgBox("¡Correo enviado Satisfactoriamente!", MsgBoxStyle.Information, "Configuración de Correo")
                Else
                    MsgBox("¡No se puede enviar el correo!", MsgBoxStyle.Exclamation, "Configuración de Correo")
                End If
            End If
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        If txtrecip.Text = vbNullString Then
            MsgBox("Debe incluir la dirección de correo que recibe el mensaje", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtrecip.Focus()
        ElseIf txtmailport.Text = "" Then
            MsgBox("¡Debe escribir un Numero de Puerto valido!", MsgBoxStyle.Information, "Numero de puerto")
            txtmailport.Focus()
        ElseIf txthostuser.Text <> "" And txthostpassword.Text = "" Then
            MsgBox("¡Debe escribir una contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostpassword.Focus()
        ElseIf chkssl.CheckState = 1 And txthostuser.Text = "" Then
            MsgBox("¡Debe escribir un nombre de usuario y contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostuser.Focus()
        Else
            If txtfrom.Text = vbNullString Then
                txtfrom.Text = txthostuser.Text
            End If
            Dim Corr As New Correo
            If Corr.Save_Correo(txthostuser.Text & "|" & txtstmp.Text & "|" & txtmailport.Text & "|" & txthostuser.Text & "|" & txthostpassword.Text & "|" & txtrecip.Text & "|" & chkssl.CheckState & "|" & chkssl.CheckState & "|" & chkssl.CheckState) Then
                MsgBox("¡Configuración almacenada Satisfactoriamente!", MsgBoxStyle.Information, "Configuración de Correo")
                ' After storing, the boxes are refilled from what Open_Correo returns. A PHP
                ' configuration is then written into Servicios with mode 1 and the HTML block from
                ' DatosEmpresaPHP.
                AbrirCF_CorreoLocal()
                Corr.Made_php_Conf(RutaMain.ToString & EmpFolder & "Servicios\", 1, DatosEmpresaPHP())
            Else
                MsgBox("¡No se puede almacenar la configuración!", MsgBoxStyle.Exclamation, "Configuración de Correo")
            End If
        End If
    End Sub
    Private Sub AbrirCF_CorreoLocal()
        Dim Corr As New Correo
        Dim AbrirSTR As String = Corr.Open_Correo()
        Try
            ' When nothing is stored, defaults are shown: port 587, SSL unchecked, and empty
            ' credentials and recipient.
            If AbrirSTR = vbNullString Then
                txtfrom.Text = "miprograma@correo.example"
                txtstmp.Text = "mail.cantv.net"
                txtmailport.Text = 587
                txthostuser.Text = ""
                txthostpassword.Text = ""
                txtrecip.Text = ""
                chkssl.CheckState = 0
            Else
                ' Fields are read by position in the Save_Correo layout: index 3 fills both the
                ' sender and the user, 1 the host, 2 the port, 4 the password, 5 the recipient,
                ' and 6 the SSL state through Val. Fewer than seven fields raises an index error
                ' that the empty Catch swallows, leaving some boxes filled and others unchanged.
                Dim Arry() As String = Split(AbrirSTR, "|")
                txtfrom.Text = Arry(3)
                txtstmp.Text = Arry(1)
                txtmailport.Text = Arry(2)
                txthostuser.Text = Arry(3)
                txthostpassword.Text = Arry(4)
                txtrecip.Text = Arry(5)
                chkssl.CheckState = Val(Arry(6))
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
