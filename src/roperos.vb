Imports System.Text
Partial Public Class roperos
    Const Nsoport = "Números Telefónicos para soporte de su pais, verifique datos en la Web: www.soporte.example"
    Dim encore As New CovOlcTxc22.VworkinitENK()
    ''' <summary>
    ''' Counter of failed activation attempts, shared by two paths. Button2_Click adds one for each
    ''' wrong phone code and ends the program when it equals exactly 5. ToConecct adds one for each
    ''' unrecognised server reply, warns at 6 and switches to phone activation at 9.
    ''' </summary>
    Dim chupi As Int16
    ''' <summary>
    ''' Request text assembled in btncontinuar_Click and read by ToConecct. preparation declares a
    ''' local StringBuilder with the same name, which hides this field inside that function.
    ''' </summary>
    Dim varfull As New StringBuilder
    Dim tiempo As Integer
    Dim MyNewEmpresa As New StringBuilder
    ''' <summary>
    ''' Set once in prepara_Load and never empty afterwards. It is written into the block marker
    ''' file and into the request text.
    ''' </summary>
    Dim MyIp As String

    ''' <summary>
    ''' Disposing during closing means this instance can't be shown again, so a new form must be
    ''' created to reopen activation.
    ''' </summary>
    Private Sub prepara_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The IP is resolved before the readme is shown, so BloqueAinternet and btncontinuar_Click
    ''' always find a non-empty value ("Desconocido" when the lookup returns an empty string).
    ''' </summary>
    Private Sub prepara_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim pcip As New DordabexNprotolsNet
        MyIp = pcip.GetIpLocal
        If MyIp = "" Then
            MyIp = "Desconocido"
        End If
        Call CargarLeame()
    End Sub

    ''' <summary>
    ''' When Activar.rtf exists, the readme panel waits for the user; btnagree and Button4 are
    ''' enabled from the VScroll handler. When the file is missing, btnagree is enabled and clicked
    ''' here, so the user lands directly on the license panel.
    ''' </summary>
    Private Sub CargarLeame()
        Me.Width = 544
        Me.Height = 448
        pread.Top = 0
        pread.Left = 0
        pread.Visible = True
        If My.Computer.FileSystem.FileExists(RutaLocal.ToString + "Ayuda\Activar.rtf") Then
            richt1.LoadFile(RutaLocal.ToString + "Ayuda\Activar.rtf")
            richt1.Focus()
        Else
            btnagree.Enabled = True
            btnagree.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Builds the expected phone activation code from the RIF, the absolute numeric value of
    ''' GetDDsrn, the certificate and the serial, and stores it in the form's Tag. Val yields 0 for
    ''' non-numeric text. Button2_Click compares the typed code against this Tag, so lonprp must run
    ''' after the fields hold their final values.
    ''' </summary>
    Private Sub lonprp()
        Dim aesth As New DordabexNprotolsNet

        Tag = aesth.myG30(txtrif.Text, Math.Abs(Val(encore.GetDDsrn())), txtcertificate.Text.Trim, txtcd.Text.Trim)
    End Sub

    ''' <summary>
    ''' Writes a marker file in the user's temp folder. While that file exists, btncontinuar_Click
    ''' skips online activation and goes straight to the phone panel. File number 1 is also used by
    ''' TempData and BuscarData1, so these calls must not overlap. Returns False after reporting
    ''' through Errores_locales when the write fails.
    ''' </summary>
    Private Function BloqueAinternet() As Boolean
        Try

            FileOpen(1, My.Computer.FileSystem.SpecialDirectories.Temp + "\elDatosg606r.txt", OpenMode.Output)
            PrintLine(1, "Activacion por Internet Bloqueada a " & MyIp & "¦")
            FileClose(1)
            Return True
        Catch ex As Exception
            Call Errores_locales(Err.Number, ex.Message, "Bloquear acceso a internet")
            FileClose(1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves the entered fields as one line in a fixed order: RIF, serial, certificate, company,
    ''' city, state, address, phone, email, country. Fields are joined by "¦", the email is
    ''' lowercased, the rest uppercased, and tabs are removed. BuscarData1 reads the fields back by
    ''' position, so changing the order here requires the same change there. Callers treat False as
    ''' missing administrator rights.
    ''' </summary>
    Private Function TempData() As Boolean
        Try

            FileOpen(1, My.Computer.FileSystem.SpecialDirectories.Temp + "\isetempg606r.tmp", OpenMode.Output)
            PrintLine(1, Replace(UCase(txtrif.Text) + "¦" + UCase(txtcd.Text) +
                                 "¦" + UCase(txtcertificate.Text) +
                                 "¦" + UCase(txtenter.Text) +
                                 "¦" + UCase(txtcity.Text) +
                                 "¦" + UCase(txtstate.Text) +
                                 "¦" + UCase(txtdir.Text) +
                                 "¦" + UCase(txttel.Text) +
                                 "¦" + LCase(txtcorreo.Text) +
                                 "¦" + UCase(txtcountry.Text) + "¦", vbTab, ""))
            FileClose(1)
            Return True
        Catch ex As Exception
            Call Errores_locales(Err.Number, ex.Message, "Información general para activar")
            FileClose(1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The country list is filled before the early exit, so it is available even when no saved data
    ''' exists.
    ''' </summary>
    Private Sub BuscarData1()
        Dim vv As New Prod_listados
        vv.Country_list_integred(txtcountry)
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.Temp + "\isetempg606r.tmp") = False Then
            Exit Sub
        End If

        Dim myntr As New StringBuilder
        Dim myarr(9) As String
        Try

            FileOpen(1, My.Computer.FileSystem.SpecialDirectories.Temp + "\isetempg606r.tmp", OpenMode.Input)
            ' Lines are appended without a separator, so a saved value that contained a line break
            ' would merge with the next field.
            Do While Not EOF(1)
                myntr.Append(LineInput(1))
            Loop

            ' Because of the trailing "¦", the line "A¦B¦C¦D¦E¦F¦G¦H¦I¦J¦" splits into 11 items,
            ' with myarr(9) = "J" and myarr(10) = "". With fewer than 10 items, indexing throws,
            ' the Catch swallows the error, and the fields assigned before the failure keep their
            ' new values.
            myarr = Split(myntr.ToString, "¦")
            txtrif.Text = myarr(0)
            txtcd.Text = myarr(1)
            txtcertificate.Text = myarr(2)
            txtenter.Text = myarr(3)
            txtcity.Text = myarr(4)
            txtstate.Text = myarr(5)
            txtdir.Text = myarr(6)
            txttel.Text = myarr(7)
            txtcorreo.Text = myarr(8)
            txtcountry.Text = myarr(9)
        Catch
            FileClose(1)
        Finally
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' Any scroll of the readme, not only reaching its end, enables both the agree button and
    ''' Button4.
    ''' </summary>
    Private Sub RichTextBox1_VScroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles richt1.VScroll
        btnagree.Enabled = True
        Button4.Enabled = True
    End Sub

    ''' <summary>
    ''' close_internet stops the timer and restores the controls before the form closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        close_internet()

        Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Switches to phone activation by hiding Pinter and showing ptel. It calls lonprp here so the
    ''' Tag holds a code that matches the current fields before btndecode is used.
    ''' </summary>
    Private Sub CargarPhone()
        lnombre1.Text = txtenter.Text
        lrif1.Text = Trim(UCase(txtrif.Text))
        Label7.Text = Nsoport
        Call lonprp()

        Pinter.Visible = False
        ptel.Visible = True
        ptel.Height = 331
        ptel.Width = 524
        ptel.Top = 0
        ptel.Left = 0
        txtdecode.Focus()
    End Sub
    ''' <summary>
    ''' TempData runs before any validation, so even incomplete input is saved and restored by
    ''' BuscarData1 next time. Checks run in order: company present, company at least 3 characters,
    ''' then RIF present; the first failure highlights its box and stops.
    ''' </summary>
    Private Sub btninter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnext.Click

        If TempData() = False Then
            MsgBox("¡No hay Privilegios administrativos en este Equipo!" & vbCrLf &
                   "¡Debe ejecutar este programa como Administrador!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Working_Local() = False Then
            MsgBox("¡No hay privilegios de Administrador para realizar la activación en este equipo!", vbExclamation, "Permisos denegados para escribir en este equipo")
            Exit Sub
        End If
        txtenter.BackColor = System.Drawing.SystemColors.Window
        txtrif.BackColor = System.Drawing.SystemColors.Window
        txtcd.BackColor = System.Drawing.SystemColors.Window
        txtcertificate.BackColor = System.Drawing.SystemColors.Window
        lblintent.Text = ""

        If txtenter.Text = "" Then
            MsgBox("¡Debe especificar el Nombre de la Empresa!", vbInformation, "Datos incompletos")
            txtenter.BackColor = System.Drawing.Color.LightPink

            txtenter.Focus()
            Exit Sub
        End If

        If txtenter.Text.Length < 3 Then
            MsgBox("¡Nombre de Empresa Incorrecto!" & vbCrLf & " (Especifique el Nombre de la Empresa)", vbInformation, "Datos incompletos")
            txtenter.BackColor = System.Drawing.Color.LightPink

            txtenter.Focus()
            Exit Sub
        End If

        If txtrif.Text = "" Then
            MsgBox("¡Debe especificar el Número de Registro Fiscal (" & IDpais.ToString & ")!", vbInformation, "Datos incompletos")
            txtrif.BackColor = System.Drawing.Color.LightPink

            txtrif.Focus()
            Exit Sub
        End If


        ' Normalisation example: RIF "J-12.345.678-9" becomes "J123456789". Apostrophes in the
        ' company name become "´".
        txtenter.Text = Replace(Trim(txtenter.Text.ToUpper), "'", "´")
        txtrif.Text = Replace(Trim(txtrif.Text.ToUpper), ".", "")
        txtrif.Text = Replace(Trim(txtrif.Text.ToUpper), "-", "")
        ' Demo branch. It refuses when LdemoX is 1 and needs MakeDeCositas to succeed. It then
        ' writes the company name with " (DEMO)" and the encrypted RIF, prefixed by "%", into the
        ' fijos row with hdecov=10, and ends the process at once.
        If RadioButton2.Checked Then
            If LdemoX = 1 Then
                MsgBox("¡Ya estamos en modo DEMO!", vbExclamation, "Producto en DEMO")
                Exit Sub
            End If
            If MakeDeCositas() = False Then Exit Sub
            Dim az As New Correo
            CrearVarios("update fijos set hempresaf='" & Replace(txtenter.Text.ToUpper & " (DEMO)", "'", "") & "',hregistro = '%" & az.EncriptarCadena(Replace(txtrif.Text.ToUpper, "'", "")) & "' where hdecov=10", 0)
            MsgBox("¡Se ha activado el producto en Modo Demomostrativo por 30 días!", vbInformation, "Registro Satisfactorio del Modo DEMO")
            End
        Else
            If txtcd.Text = "" Then
                MsgBox("¡Debe especificar el Número de Serie del Programa (Licencia)!", vbInformation, "Datos incompletos")
                txtcd.BackColor = System.Drawing.Color.LightPink

                txtcd.Focus()
                Exit Sub
            Else
                ' The serial is trimmed and uppercased before the length check, so it needs at
                ' least 5 characters. The certificate is checked untrimmed and needs at least 6.
                txtcd.Text = Trim(UCase(txtcd.Text))
                If Len(txtcd.Text) < 5 Then
                    MsgBox("Número de Serie Incorrecto", vbInformation, "Datos incompletos")
                    txtcd.Focus()
                    txtcd.BackColor = System.Drawing.Color.LightPink
                    Exit Sub
                End If
            End If

            If txtcertificate.Text = "" Then
                MsgBox("Debe especificar el Número de certificado de Autenticidad", vbInformation, "Datos incompletos")
                txtcertificate.Focus()
                txtcertificate.BackColor = System.Drawing.Color.LightPink
                Exit Sub
            Else
                If Len(txtcertificate.Text) < 6 Then
                    MsgBox("Número de certificado de autenticidad Incorrecto", vbInformation, "Datos incompletos")
                    txtcertificate.BackColor = System.Drawing.Color.LightPink

                    txtcertificate.Focus()
                    Exit Sub
                End If
            End If
            lnombre.Text = txtenter.Text
            lrif.Text = txtrif.Text
            Dim Respuesta As Int16
            Respuesta = MsgBox("Verifique que el Nombre de la Empresa y Registro Fiscal esten correctos" & vbCrLf &
                               "Empresa: " & txtenter.Text & vbCrLf &
                               IDpais.ToString & " " & txtrif.Text.ToUpper, vbQuestion + vbYesNo, "Validar Datos")
            If Respuesta = vbNo Then
                Exit Sub
            End If

            ' ValidarDatosACTs returning True means this RIF is already activated here, which
            ' blocks the flow. Otherwise the flow is still blocked when the uppercased serial
            ' equals NpremisE1(). An empty NpremisE1 result can't match, because the serial has at
            ' least 5 characters.
            If Not ValidarDatosACTs(txtrif.Text) Then
                If UCase(txtcd.Text) = NpremisE1() Then
                    MsgBox("¡La licencia [" & txtcd.Text & "], ya está activada en este Equipo!", vbExclamation, "Licencia Utilizada")
                    Exit Sub
                End If
            Else
                MsgBox("¡Ya existe una activación Registrada para la empresa [" & txtrif.Text & " - " & txtenter.Text & "] en este Equipo!", vbExclamation, "Empresa ya Activada")
                MsgBox("¡Si desea vincular la empresa con la Activación existente, defina los datos en la configuración!", vbExclamation, "Empresa ya está activada")
                Exit Sub
            End If
            panellic.Visible = False
            Call CargarDataReg()
        End If
    End Sub

    Private Sub CargarDataReg()
        Me.Width = 544
        Me.Height = 448

        Pinter.Visible = True
        Pinter.Top = 0
        Pinter.Left = 0
        txtcountry.Focus()
    End Sub

    ''' <summary>
    ''' Enter moves focus along the first panel: company, RIF, serial, certificate, then btnext.
    ''' </summary>
    Private Sub txtenter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtenter.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtrif.Focus()
    End Sub

    Private Sub txtrif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrif.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtcd.Focus()
    End Sub

    Private Sub txtcd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcd.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtcertificate.Focus()
    End Sub

    Private Sub txtcertificate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcertificate.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then btnext.Focus()
    End Sub


    ''' <summary>
    ''' Success is signalled by the first character of the Construct_ProfileInst result being "1";
    ''' an empty result therefore returns False. The remaining arguments are fixed literals passed
    ''' as they stand.
    ''' </summary>
    Function preparation() As Boolean
        Dim varfull As New StringBuilder
        varfull.Length = 0
        varfull.Append(encore.Construct_ProfileInst(txtrif.Text.Trim,
                                                    txtenter.Text.ToUpper.Trim,
                                                    txtcountry.Tag,
                                                    "0",
                                                   txtcorreo.Text.ToLower.Trim,
                                                    txtcd.Text.Trim,
                                                    txtcertificate.Text.Trim,
                                                    "6",
                                                    "0",
                                                    "200",
                                                    "0",
                                                    "0",
                                                    "Lg1", "1", "0", "5", "11MY23".Trim,
                                                    "ValidatyOf", "", "", ""))

        If StrComp(Strings.Left(varfull.ToString, 1), "1") = 0 Then
            Dim az As New Correo
            ' The empty Then branch leaves the fijos row unchanged when the form is registering a
            ' new company whose RifEmpresa is not the "Rif Empresa" placeholder; the function
            ' still returns True.
            If Label17.Text = "Datos de la Nueva Empresa" And RifEmpresa.ToString <> "Rif Empresa" Then
            Else
                ' Updates the fijos row with hdecov=10. Apostrophes are stripped, the RIF is
                ' encrypted with a "%" prefix, and the address is stored as "address, city,
                ' state", for example "AV 1, CIUDAD, ESTADO".
                CrearVarios("update fijos set hempresaf = '" &
                        Replace(txtenter.Text.ToUpper, "'", "") &
                        "', hregistro = '%" & az.EncriptarCadena(Replace(txtrif.Text.ToUpper, "'", "")) &
                        "', hdireccion = '" & Replace(txtdir.Text.ToUpper & ", " & txtcity.Text.ToUpper & ", " & txtstate.Text.ToUpper, "'", "") &
                        "', htelefono = '" & Replace(txttel.Text.ToUpper, "'", "") & "' where hdecov=10", 0)
            End If
            Return True
        End If
        Return False
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndecode.Click
        If txtdecode.Text = "" Then
            MsgBox("¡Escriba el Código de Activación! ", vbInformation, "Datos incompletos")
            txtdecode.Focus()

        Else
            ' Both sides are uppercased with dashes removed, so "ab12-cd34" typed against a Tag of
            ' "AB12-CD34" compares as "AB12CD34" = "AB12CD34". On a match, preparation must
            ' succeed before sayjello runs and the process ends. A failed preparation shows a
            ' message but is not counted in chupi.
            If StrComp(Replace(txtdecode.Text.Trim.ToUpper, "-", ""), Replace(UCase(Me.Tag), "-", "")) = 0 Then
                If preparation() Then
                    MsgBox("¡Activación realizada satisfactoriamente!", vbInformation, "Activación Realizada")
                    sayjello()
                    End
                Else
                    MsgBox("¡Imposible activar el programa!" & vbCrLf & "Comuniquese con soporte técnico: ", vbCritical, "Activación")
                End If
            Else
                MsgBox("Código de Activación Incorrecto", vbCritical, "Código incorrecto")
                chupi += 1
                If chupi = 5 Then
                    MsgBox("Comuniquese con Soporte Técnico para  obtener la Activación", vbInformation, "Cerrando Programa")
                    End
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the location inputs, btnexit and btnext together. It is called with
    ''' False while a request is in progress and with True to restore them.
    ''' </summary>
    Private Sub bloqHere(sumbale As Boolean)
        txtcity.Enabled = sumbale
        txtstate.Enabled = sumbale
        txtdir.Enabled = sumbale
        txttel.Enabled = sumbale
        txtcorreo.Enabled = sumbale
        txtcountry.Enabled = sumbale

        btnexit.Enabled = sumbale
        btnext.Enabled = sumbale
    End Sub

    ''' <summary>
    ''' Checks chupi on entry. At 6 it only warns and continues. At 9 it writes the block marker and
    ''' opens phone activation, so later calls from btncontinuar_Click go straight to the phone
    ''' panel through the marker-file check.
    ''' </summary>
    Sub ToConecct()
        If chupi = 6 Then
            MsgBox("¡Antes de Continuar, Verifique los Datos (Registro Fiscal (RIF,NIT,ID,ETC.), Numero de Licencia y Certificado) para evitar bloqueo de Activación", vbInformation, "Activación en linea")
        ElseIf chupi = 9 Then
            MsgBox("Comuniquese con Soporte Técnico para obtener la Activación vía Teléfonica", vbInformation, "Activación Teléfonica")
            BloqueAinternet()
            CargarPhone()
            Exit Sub
        End If

        pb1.Visible = True
        pb1.Value = 0

        Timer1.Enabled = True
        lblinformo.ForeColor = Color.Blue
        lblinformo.Text = "Preparando Conexión "

        btncontinuar.Enabled = False
        btnback.Enabled = False
        btnexit.Enabled = False
        ' Refresh paints the disabled buttons and status text before Cakusw, which the code waits
        ' on synchronously, is called.
        Refresh()

        lblinformo.Text = "Procesando Activación"
        Label3.ForeColor = Color.Green
        Dim letiq As New DordabexNprotolsNet
        Dim cldr As String = "irf15v1d1a"

        ' The reply from Cakusw for prefix plus request is compared against fixed literal strings,
        ' and each branch below handles one outcome.
        Dim PMC As String = cldr & varfull.ToString
        Dim thasp As String = letiq.Cakusw(PMC)

        If StrComp(thasp, "I67itsOkcontactivactin") = 0 Then
            Dim ready As Boolean = False
            ' A failed local update after an accepted reply ends the process. After success, a
            ' second request with another prefix is sent. Only the exact expected reply shows the
            ' restart message and ends. Any other reply returns with the form in its
            ' close_internet state.
            If preparation() Then
                lblinformo.Text = "Activación Satisfactoria"
                lblinformo.ForeColor = Color.Green

                close_internet()
                sayjello()
                ready = True
            Else
                MsgBox("¡Imposible activar el programa!, Comuniquese con Soporte", vbCritical, "Activación No Procesada")
                End
            End If
            If ready Then
                cldr = "i1rf17vr2d"
                PMC = cldr & varfull.ToString
                thasp = letiq.Cakusw(PMC)
                If StrComp(thasp, "itsOkValidateReady") = 0 Then
                    MsgBox("¡Activación realizada satisfactoriamente!" & vbCrLf & "El sistema se cerarrá, inicie nuevamente", vbInformation, "Activación Lista")
                    End
                End If

            End If
        ElseIf StrComp(thasp, "ErrConectionFree") = 0 Then
            MsgBox("¡No se puede conectar con el servidor!", vbExclamation, "Sin conexión de datos")
            lblinformo.Text = "Imposible establecer la conexión"
            lblintent.Text = "No se ha detectado el servidor"
            lblinformo.ForeColor = Color.Red
            close_internet()
            bloqHere(True)
            CargarPhone()
        Else
            ' Every other reply counts as a failure; ItsInterpretationInfo turns the reply into
            ' the text shown in the dialog and in the label.
            chupi += 1
            MsgBox(letiq.ItsInterpretationInfo(thasp), vbExclamation, "Error al Activar")
            lblinformo.Text = letiq.ItsInterpretationInfo(thasp)
            lblintent.Text = "Persisten los mismos Errores"
            lblinformo.ForeColor = Color.Red
            close_internet()
            Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Cycles the bar in steps of 5: from 90 it goes to 95, and the next tick resets it to 0 then
    ''' adds 5, so the value stays between 5 and 95.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If pb1.Value >= 95 Then pb1.Value = 0
        pb1.Value += 5
    End Sub

    ''' <summary>
    ''' Stops the timer and re-enables the inputs but leaves btnext disabled. Exceptions are
    ''' swallowed so exit and failure paths can call it in any state.
    ''' </summary>
    Private Sub close_internet()
        Try
            Call bloqHere(True)
            Timer1.Enabled = False
            lblinformo.ForeColor = Color.Red
            pb1.Value = 0
            lblinformo.Text = "Conexión Finalizada"
            btncontinuar.Enabled = True
            btnback.Enabled = True
            btnext.Enabled = False
            btnexit.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus along the second panel: country, state, city, address, phone, email, then
    ''' btncontinuar.
    ''' </summary>
    Private Sub txtcity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcity.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtdir.Focus()
    End Sub


    Private Sub txtstate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtstate.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtcity.Focus()
    End Sub


    Private Sub txtdir_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdir.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txttel.Focus()
    End Sub

    Private Sub txttel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttel.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtcorreo.Focus()
    End Sub


    Private Sub txtcorreo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcorreo.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then btncontinuar.Focus()
    End Sub

    Private Sub txtcountry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcountry.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then txtstate.Focus()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdecode.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Return)) Then btndecode.Focus()
    End Sub

    ''' <summary>
    ''' Closes without calling close_internet, unlike btnexit.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The license panel is shown before the saved data is restored. Filling the fields then fires
    ''' the TextChanged handlers, which set the radio buttons and btnext.
    ''' </summary>
    Private Sub btnagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnagree.Click
        pread.Visible = False
        Call cargarLicData()
        Call BuscarData1()
    End Sub

    ''' <summary>
    ''' Enables btnext unconditionally; verificalo and verificaloA may change the controls
    ''' afterwards.
    ''' </summary>
    Private Sub cargarLicData()
        Me.Width = 544
        Me.Height = 448
        panellic.Visible = True
        panellic.Height = 331
        panellic.Width = 524
        panellic.Top = 0
        panellic.Left = 0
        btnext.Enabled = True
        txtenter.Focus()
    End Sub

    ''' <summary>
    ''' The privilege checks run in the opposite order from the btnext handler. Here the marker file
    ''' from BloqueAinternet is checked before any field validation.
    ''' </summary>
    Private Sub btncontinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncontinuar.Click
        If Working_Local() = False Then
            MsgBox("¡No hay privilegios de Administrador para realizar la activación en este equipo!", vbExclamation, "Permisos denegados para escribir en este equipo")
            Exit Sub
        End If
        If TempData() = False Then
            MsgBox("¡No hay Privilegios administrativos en este Equipo!" & vbCrLf &
                   "¡Debe ejecutar este programa como Administrador!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.Temp + "\elDatosg606r.txt") Then
            CargarPhone()
            Exit Sub
        End If

        txtcountry.Text = txtcountry.Text.ToUpper
        If txtcountry.Text.Length < 3 Then
            MsgBox("¡Debe especificar el Pais! ", vbInformation, "Datos incompletos")
            txtcountry.Focus()
            Exit Sub
        End If
        If txtstate.Text.Length < 3 Then
            MsgBox("¡Debe especificar el nombre del Estado!", vbInformation, "Datos incompletos")
            txtstate.Focus()
            Exit Sub
        End If

        If txtcity.Text.Length < 3 Then
            MsgBox("¡Debe especificar la Ciudad de Ubicación! ", vbInformation, "Datos incompletos")
            txtcity.Focus()
            Exit Sub
        End If

        If txtdir.Text.Length < 6 Then
            MsgBox("¡Especifique la dirección de la Empresa!", vbInformation, "Datos incompletos")
            txtdir.Focus()
            Exit Sub
        End If
        If txttel.Text.Length < 6 Then
            MsgBox("¡Especifique el número de Teléfono de la Empresa!", vbInformation, "Datos incompletos")
            txttel.Focus()
            Exit Sub
        End If

        ' checkMail is expected to report the problem itself, since this branch shows no message.
        If Not checkMail(txtcorreo) Then
            txtcorreo.Focus()
            Exit Sub
        End If


        Dim padpp As New Prod_listados
        ' The first "|" field of the country lookup becomes the numeric country code in
        ' txtcountry.Tag. Val turns a non-numeric field into 0. preparation and the request text
        ' both read this Tag.
        Dim MyValsLic As String() = Split(padpp.Dev_Data_Integrated_Country(txtcountry.Text.Trim), "|")
        txtcountry.Tag = Val(MyValsLic(0))


        Dim epp As String = Replace(Replace(Trim(txtrif.Text), "-", ""), ".", "")
        ' Traced example: GetDDsrn 14000 gives epd "7000" and epd2 "7000". fpt takes the first two
        ' digits, "70", and Chr(70) = "F", so epd becomes "F7000". With 3000, fpt is "15", which
        ' is outside the letter codes 65–90, so it becomes 65 and epd is "A1500".
        Dim epd As String = Val(encore.GetDDsrn()) / 2
        Dim epd2 As String = Math.Abs(Int(Val(encore.GetDDsrn()) / 2))

        Dim fpt As String = Strings.Left(Math.Abs(Int(Val(epd))), 2)

        If fpt < 65 Or fpt > 90 Then
            fpt = 65
        End If
        epd = Chr(fpt) & epd2

        varfull.Length = 0

        varfull.Length = 0
        ' The request starts "06200" plus the serial, lowercased with spaces removed. The
        ' remaining fields follow, each ended by "~~": certificate, RIF, company, city, state,
        ' address, phone, email, lblshowdler without spaces or dashes, country code, IP, epd, "6",
        ' country name and the version label.
        varfull.Append(Strings.Right("06", 2) & "200" & Replace(txtcd.Text.ToLower.Trim, " ", "") & "~~" &
                           Replace(txtcertificate.Text, " ", "") & "~~" &
                           Replace(epp, " ", "") & "~~" & UCase(txtenter.Text) & "~~" & UCase(txtcity.Text) & "~~" &
                           UCase(txtstate.Text) & "~~" & txtdir.Text & "~~" & txttel.Text & "~~" &
                           txtcorreo.Text & "~~" & Replace(Replace(lblshowdler.Text, " ", ""), "-", "") & "~~" & txtcountry.Tag & "~~" & MyIp & "~~" & epd & "~~" & "6~~" & txtcountry.Text & "~~" & "1.0.5 - 11MY23" & "~~")
        Timer1.Enabled = True
        lblintent.Text = "Preparando conexión con el servidor"

        ' Inputs are disabled just before ToConecct; its failure paths call close_internet or
        ' bloqHere(True) to restore them.
        Call bloqHere(False)
        ToConecct()

    End Sub

    ''' <summary>
    ''' Returns to the license panel without reloading saved data, so edited fields keep their
    ''' values.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnback.Click
        Pinter.Visible = False
        Call cargarLicData()

    End Sub

    ''' <summary>
    ''' Splits GetPadON on "|". Only when the first item equals the literal "Yes1521" is the trimmed
    ''' third item returned; otherwise the result is empty. A matching reply must therefore have at
    ''' least three items.
    ''' </summary>
    Friend Function NpremisE1() As String
        Dim aregl As New DordabexNprotolsNet
        Dim myanl12 As String() = Split(aregl.GetPadON, "|")
        Dim myanl121 As Int16 = StrComp(myanl12(0), "Yes1521")
        Dim Varuno As String = ""
        If myanl121 = 0 Then
            Varuno = myanl12(2).Trim
        End If
        Return Varuno
    End Function


    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Panel1.Visible = True
        Call verificalo()
    End Sub
    ''' <summary>
    ''' In demo mode btnext is left as it is. Otherwise it is enabled only when the serial has more
    ''' than 4 characters and the certificate more than 3. The btnext handler still rejects
    ''' certificates shorter than 6.
    ''' </summary>
    Sub verificalo()
        If RadioButton2.Checked Then Exit Sub
        btnext.Enabled = False
        If txtcd.TextLength > 4 And txtcertificate.TextLength > 3 Then
            btnext.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Demo mode needs no serial or certificate, so btnext is enabled and Panel1 is hidden.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        btnext.Enabled = True
        Panel1.Visible = False
    End Sub

    Private Sub txtcd_TextChanged(sender As Object, e As EventArgs) Handles txtcd.TextChanged
        Call verificalo()
    End Sub

    Private Sub txtcertificate_TextChanged(sender As Object, e As EventArgs) Handles txtcertificate.TextChanged
        Call verificalo()
    End Sub

    Private Sub txtenter_TextChanged(sender As Object, e As EventArgs) Handles txtenter.TextChanged
        Call verificaloA()
    End Sub
    ''' <summary>
    ''' Both radio buttons become usable only when the company name has more than 1 character and
    ''' the RIF more than 4. The btnext handler still requires at least 3 characters for the
    ''' company.
    ''' </summary>
    Private Sub verificaloA()
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        If txtenter.TextLength > 1 And txtrif.TextLength > 4 Then
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
        End If
    End Sub

    Private Sub txtrif_TextChanged(sender As Object, e As EventArgs) Handles txtrif.TextChanged
        Call verificaloA()
    End Sub
End Class
