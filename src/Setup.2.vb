' Setup form that loads and edits a company's settings. It reads the FIJOS table into the company
' fields, the correlos table into five counter boxes, and a per-user ini file into local flags,
' then shows the company logo. Load runs these loaders in a fixed order because they all reuse
' MyData, MyCommand, MyAdapter and CoN, which are not declared in this class. Each loader replaces
' MyData, so mi_carga must read it right after CARGARSETUP fills it. Counter edits follow this
' path: dBloquercorre unlocks the boxes, butsavec validates them, AjustarCorrelativos writes them,
' and then the settings reload.
Imports MySql.Data.MySqlClient

Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    Public WithEvents chkssl As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Disposes the form as soon as closing begins, so its controls are released rather than only
    ''' hidden.
    ''' </summary>
    Private Sub Setup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MyBase.Dispose()

    End Sub
    Private Sub Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label86.BackColor = MyColorDordaBex
        Label16.BackColor = MyColorDordaBex
        label24.BackColor = MyColorDordaBex
        Label14.BackColor = MyColorDordaBex
        Label9.BackColor = MyColorDordaBex
        Label32.BackColor = MyColorDordaBex
        Label128.BackColor = MyColorDordaBex
        Label167.BackColor = MyColorDordaBex
        Label169.BackColor = MyColorDordaBex
        Label36.BackColor = MyColorDordaBex


        ' Order matters here: CARGARSETUP fills MyData with FIJOS and reads it through mi_carga
        ' before TraerCorrelativos replaces MyData with the correlos rows.
        CARGARSETUP()
        TraerCorrelativos()
        LOCAL_CONF()
        AbrirCF_CorreoLocal()

        ' A logo1.jpg in the Servicios folder is a waiting replacement. The old logo.jpg is
        ' deleted and logo1.jpg is renamed in its place. Any failure is ignored, leaving whichever
        ' file is still there to be shown below.
        If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo1.jpg") Then

            Try

                If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") Then
                    My.Computer.FileSystem.DeleteFile(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg")
                End If
                My.Computer.FileSystem.RenameFile(RutaMain.ToString & EmpFolder & "Servicios\logo1.jpg", "logo.jpg")


            Catch ex As Exception

            End Try

        End If

        If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg") = True Then
            ' The image is copied from a stream that is closed at once, so logo.jpg stays free to
            ' be replaced while it is shown.
            Using fsLogo As New IO.FileStream(RutaMain.ToString & EmpFolder & "Servicios\logo.jpg", IO.FileMode.Open, IO.FileAccess.Read), imgLogo As Image = Image.FromStream(fsLogo)
                pboxlogo.Image = New Bitmap(imgLogo)
            End Using
        End If

        ' The window always opens at a fixed spot near the top-left corner of the screen.
        Me.Location = New Point(2, 4)

    End Sub
    ''' <summary>
    ''' Shows the first row of correlos in the five counter boxes. An empty table shows 0 in each
    ''' box. If the connection fails, the boxes keep their previous text, and read errors are
    ''' swallowed after the connection is closed.
    ''' </summary>
    Private Sub TraerCorrelativos()
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return


        MyData = New DataTable

        MyCommand.Connection = CoN
        MyCommand.CommandText = "Select * FROM correlos;"

        MyAdapter.SelectCommand = MyCommand
        Try

            MyAdapter.Fill(MyData)

            If MyData.Rows.Count = 0 Then
                txtr1.Text = 0
                txtr2.Text = 0
                txtr3.Text = 0
                txtr4.Text = 0
                txtr5.Text = 0

            Else

                txtr1.Text = MyData.Rows(0)!corre1.ToString
                txtr2.Text = MyData.Rows(0)!corre2.ToString
                txtr3.Text = MyData.Rows(0)!corre3.ToString
                txtr4.Text = MyData.Rows(0)!corre4.ToString
                txtr5.Text = MyData.Rows(0)!corre5.ToString

            End If


            CN_Close(CoN)


        Catch ex As Exception
            CN_Close(CoN)

        End Try
    End Sub

    ''' <summary>
    ''' True unlocks the five counter boxes and shows Save and Cancel; False locks them and hides
    ''' both buttons.
    ''' </summary>
    Sub dBloquercorre(truep As Boolean)
        txtr1.Enabled = truep
        txtr2.Enabled = truep
        txtr3.Enabled = truep
        txtr4.Enabled = truep
        txtr5.Enabled = truep
        butsavec.Visible = truep
        btncancel.Visible = truep
    End Sub
    Private Sub butsavec_Click(sender As Object, e As EventArgs) Handles butsavec.Click
        ' All five counters must parse as whole numbers. The first one that fails stops the save,
        ' and nothing is written.
        Dim nCorre As Long
        If Not Long.TryParse(txtr1.Text, nCorre) Then
            MsgBox("Existe un valor numerico incorrecto" & vbCrLf & "¡Solo numeros enteros!", MsgBoxStyle.Exclamation, "Numero invalido")
        ElseIf Not Long.TryParse(txtr2.Text, nCorre) Then
            MsgBox("Existe un valor numerico incorrecto" & vbCrLf & "¡Solo numeros enteros!", MsgBoxStyle.Exclamation, "Numero invalido")
        ElseIf Not Long.TryParse(txtr3.Text, nCorre) Then
            MsgBox("Existe un valor numerico incorrecto" & vbCrLf & "¡Solo numeros enteros!", MsgBoxStyle.Exclamation, "Numero invalido")
        ElseIf Not Long.TryParse(txtr4.Text, nCorre) Then
            MsgBox("Existe un valor numerico incorrecto" & vbCrLf & "¡Solo numeros enteros!", MsgBoxStyle.Exclamation, "Numero invalido")
        ElseIf Not Long.TryParse(txtr5.Text, nCorre) Then
            MsgBox("Existe un valor numerico incorrecto" & vbCrLf & "¡Solo numeros enteros!", MsgBoxStyle.Exclamation, "Numero invalido")
        Else



            MsgBox("¡Este cambio puede afectar irreversiblemente la estabilidad del programa!", MsgBoxStyle.Critical, "Ajustar correlativos")
            ' A YesNo box returns 7 for No, which leaves the counters untouched; Yes goes on to
            ' write them and lock the boxes again.
            Dim oku As Int16 = MsgBox("¿Desea ejecutar esta operación?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Cambiar correlativos")
            If oku = 7 Then Exit Sub
            AjustarCorrelativos()
            dBloquercorre(False)

        End If
    End Sub
    Private Sub AjustarCorrelativos()

        Dim okgree As Boolean


        ' The box texts go into the SQL exactly as typed, which is why butsavec checks them first.
        ' The statement has no WHERE, so every row of correlos is updated, and corre6 through
        ' corre17 are reset to 0 on each save. CrearVarios reports success as a Boolean.
        okgree = CrearVarios("UPDATE correlos SET corre1=" & txtr1.Text & ",corre2=" & txtr2.Text & ",corre3=" & txtr3.Text _
                             & ",corre4=" & txtr4.Text & ",corre5=" & txtr5.Text _
                             & ",corre6=0,corre7=0,corre8=0,corre9=0,corre10=0,corre11=0,corre12=0,corre13=0,corre14=0,corre15=0,corre16=0,corre17=0;", 0)


        If okgree = True Then
            MsgBox("¡Los cambios se han realizado satisfactoriamente!" & vbCrLf _
                   & "Debe cerrar y Abrir nuevamente el programa, para aplicar la configuración", MsgBoxStyle.Information, "Configuración Realizada")

            ' The log file name comes from the date label: Mid drops the first three characters
            ' and the slashes are removed. Text shaped like dd/mm/yyyy therefore gives
            ' Logmmyyyy.log, one file per month. Each entry is a tab-separated line with date,
            ' time, users and the action name.
            GuardarXCosa_Append(RutaMain.ToString & EmpFolder & "Cuentas\Log" & Replace(Mid(Main.lblfecaja.Text, 4), "/", "") & ".log",
            Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab & UserOnline & vbTab & UsuarioDiario & vbTab & Yosoy & vbTab & "Modificar Correlativos" & vbTab & UsuarioWin & vbTab)

        End If
        ' Settings reload whether or not the update succeeded.
        CARGARSETUP()
        CONF_LOCAL_open()
    End Sub

    ''' <summary>
    ''' Locks the counter boxes and reloads the company settings from FIJOS.
    ''' </summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        dBloquercorre(False)
        CARGARSETUP()

    End Sub


    ''' <summary>
    ''' Reads FIJOS. With no rows, it closes the connection, warns, and clears the fields through
    ''' mi_carga(False). Otherwise it fills the country and currency lists first, so the names
    ''' loaded next can match their items. It then clears and refills the fields and loads the
    ''' country data for the stored id.
    ''' </summary>
    Private Sub CARGARSETUP()
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return


        MyData = New DataTable

        MyCommand.Connection = CoN
        MyCommand.CommandText = "select * FROM FIJOS"

        MyAdapter.SelectCommand = MyCommand

        Try

            MyAdapter.Fill(MyData)

            If MyData.Rows.Count = 0 Then

                CN_Close(CoN)
                MsgBox("No se encuentra la Base de Datos", MsgBoxStyle.Critical, "No existe Base de datos")
                mi_carga(False)

            Else

                ' An id of 1 or less, including non-numeric text that Val reads as 0, falls back
                ' to CodigoCountryMain.
                If Val(lblidcountry.Text) <= 1 Then
                    lblidcountry.Text = CodigoCountryMain
                End If

                Dim nwzd As Prod_listados
                nwzd = New Prod_listados

                nwzd.Country_list_integred(cmbcountry)
                ListarMonedas(cmbmoneda, 0)
                ListarMonedas(cmbmoneda2, 1)
                ListarMonedas(cmbmoneda3, 1)

                mi_carga(False)
                mi_carga(True)

                RellenarDataCountry_ByID(CInt(Val(lblidcountry.Text)))

            End If

            CN_Close(CoN)


        Catch ex As Exception
            CN_Close(CoN)

        End Try


    End Sub

    ''' <summary>
    ''' Reads the per-user ini named after Yosoy; a missing file leaves the controls as they are.
    ''' Mid(READER, 2) drops each line's first character, the "Ü" that CONF_LOCAL_closed writes. The
    ''' array holds 14 lines, so a longer file, or a file too short to fill lineas(1), ends in the
    ''' Catch, which still closes file 1.
    ''' </summary>
    Private Sub LOCAL_CONF()

        Dim Location As String = RutaMain.ToString & EmpFolder & "Data\" & Yosoy & "_con.ini"
        If My.Computer.FileSystem.FileExists(Location) = False Then Return

        Dim lineas(13) As String, x As Integer, READER As String

        Try
            FileOpen(1, Location, OpenMode.Input)
            Do While Not EOF(1)
                READER = LineInput(1)
                lineas(x) = Mid(READER, 2) : x += 1
            Loop

            ' A first or second line shorter than 12 characters is replaced with twelve 1s before
            ' it is shown and passed to LLenarLosMedios.
            If lineas(0).Length < 12 Then lineas(0) = "111111111111"
            lblcodatal.Text = Trim(lineas(0))

            If lineas(1).Length < 12 Then lineas(1) = "111111111111"
            lblpdatal.Text = Trim(lineas(1))

            LLenarLosMedios(lblcodatal.Text, lblpdatal.Text)
            ' Values above 1 fall back to 0, so the checkbox is only set from 0 or 1 here.
            If Val(lineas(2)) > 1 Then lineas(2) = 0
            chknomasclave.CheckState = Val(lineas(2))

            FileClose(1)
        Catch ex As Exception
            FileClose(1)
        End Try


    End Sub

    ''' <summary>
    ''' Writes eight lines, each prefixed with "Ü", in the layout LOCAL_CONF reads back. File number
    ''' 1 is closed on both paths, and a write error is reported through Errores_locales.
    ''' </summary>
    Private Sub CONF_LOCAL_closed()

        Dim Location As String = RutaMain.ToString & EmpFolder & "Data\" & Yosoy & "_con.ini"

        Try
            FileOpen(1, Location, OpenMode.Output)


            ' Builds a 12-digit string from checkbox states, with positions 4 to 6 and 11 always
            ' 0. For example, chp1 to chp3 and chp12 checked and the rest unchecked gives
            ' 111000000001.
            lblcodatal.Text = CInt(chp1.CheckState) & CInt(chp2.CheckState) & CInt(chp3.CheckState) & 0 & "" & 0 & "" & 0 _
                & "" & CInt(chp7.CheckState) & CInt(chp8.CheckState) & CInt(chp9.CheckState) & CInt(chp10.CheckState) & "" & 0 & "" & CInt(chp12.CheckState)

            ' The second line is always written as twelve zeros, which passes LOCAL_CONF's length
            ' check.
            lblpdatal.Text = "000000000000"

            PrintLine(1, "Ü" & lblcodatal.Text)
            PrintLine(1, "Ü" & lblpdatal.Text)
            ' Only the third line holds a live value; the five lines after it are always 0.
            PrintLine(1, "Ü" & CInt(chknomasclave.CheckState))
            PrintLine(1, "Ü" & 0)
            PrintLine(1, "Ü" & 0)
            PrintLine(1, "Ü" & 0)
            PrintLine(1, "Ü" & 0)
            PrintLine(1, "Ü" & 0)


            FileClose(1)
        Catch ex As Exception
            FileClose(1)
            Errores_locales(Err.Number, ex.Message, "Guardando configuración de valores locales")
        End Try

    End Sub


    ''' <summary>
    ''' True copies row 0 of MyData, which must still hold the FIJOS result, into the form. False
    ''' clears the fields and sets defaults.
    ''' </summary>
    Private Sub mi_carga(okfind As Boolean)

        If okfind = True Then
            lblbasever.Text = MyData.Rows(0)!hdbmysqlversion.ToString
            txtnameenpresa.Text = MyData.Rows(0)!hempresaf.ToString

            ' A registration value starting with "%" is stored encrypted. Everything after the "%"
            ' is passed to Correo.DesEncriptarCadena; any other value is shown as is.
            Dim InitAvt As String = Strings.Left(MyData.Rows(0)!hregistro.ToString, 1)
            If InitAvt = "%" Then
                Dim CloseAvt As String
                CloseAvt = MyData.Rows(0)!hregistro.ToString.Remove(0, 1)
                Dim msgc As Correo
                msgc = New Correo
                txtrifempresa.Text = msgc.DesEncriptarCadena(CloseAvt)
            Else
                txtrifempresa.Text = MyData.Rows(0)!hregistro.ToString
            End If


            txtdireccione.Text = MyData.Rows(0)!hdireccion.ToString
            txttelefonoe.Text = MyData.Rows(0)!htelefono.ToString
            txtcorreo.Text = MyData.Rows(0)!hcorreo.ToString
            txtmensajeA.Text = MyData.Rows(0)!hmensaje1.ToString
            txtmensajeB.Text = MyData.Rows(0)!hintegra.ToString
            ' Non-numeric hintg reads as 0 and, like 1, falls back to CodigoCountryMain.
            lblidcountry.Text = Val(MyData.Rows(0)!hintg.ToString)
            If Val(lblidcountry.Text) <= 1 Then
                lblidcountry.Text = CodigoCountryMain
            End If

            txtsocialnet.Text = MyData.Rows(0)!hsocial.ToString


            txtbancogral.Text = MyData.Rows(0)!hbanco.ToString
            txtcuentagral.Text = MyData.Rows(0)!hnrocuenta.ToString
            Dim dosc As Double
            dosc = Val(MyData.Rows(0)!hvacio0.ToString)
            ' The numeric column value is converted implicitly to a CheckState, so 0 is Unchecked
            ' and 1 is Checked.
            chkcopy.CheckState = dosc

            ' The stored receipt number is turned into its display text; unknown numbers show as
            ' type A.
            cmbrecibomodel.Text = GetRecibType(Val(MyData.Rows(0)!hvacio2.ToString))

            cmbmoneda.Text = MyData.Rows(0)!hfmone1.ToString
            cmbmoneda2.Text = MyData.Rows(0)!hfmone2.ToString
            cmbmoneda3.Text = MyData.Rows(0)!hfmone3.ToString

            txtvalormoneda2.Text = Reemplazardecimales(MyData.Rows(0)!hvmone2.ToString)
            txtvalormoneda3.Text = Reemplazardecimales(MyData.Rows(0)!hvmone3.ToString)

            chkSiPvpOtra.CheckState = Val(MyData.Rows(0)!hvacio3.ToString)

            chkcoletilla.CheckState = Val(MyData.Rows(0)!hvacio1.ToString)

        Else

            lblbasever.Text = ""
            txtnameenpresa.Text = ""
            txtrifempresa.Text = ""
            txtdireccione.Text = ""
            txttelefonoe.Text = ""
            txtcorreo.Text = ""
            txtmensajeA.Text = ""
            txtmensajeB.Text = ""

            cmbcountry.Text = ""
            txtsocialnet.Text = ""

            txtbancogral.Text = ""
            txtcuentagral.Text = ""
            chkcopy.CheckState = 0

            cmbrecibomodel.Text = GetRecibType(0)

            ' The main currency defaults to Mone when no settings row exists.
            cmbmoneda.Text = Mone.ToString
            cmbmoneda2.Text = ""
            cmbmoneda3.Text = ""
            txtvalormoneda2.Text = 0
            txtvalormoneda3.Text = 0

            chkSiPvpOtra.CheckState = 0

            chkcoletilla.CheckState = 0


        End If

    End Sub

    ''' <summary>
    ''' Maps 0 to type A and 1 to type B; any other number also gives type A.
    ''' </summary>
    Private Function GetRecibType(ilo As Integer) As String

        Select Case ilo
            Case 0
                GetRecibType = "Tipo A - Carta"
            Case 1
                GetRecibType = "Tipo B - Carta"

            Case Else
                GetRecibType = "Tipo A - Carta"

        End Select

    End Function
    ''' <summary>
    ''' Inverse of GetRecibType: any text other than the two known names gives 0.
    ''' </summary>
    Private Function DevRecibType(ilo As String) As Integer

        Select Case ilo
            Case "Tipo A - Carta"
                DevRecibType = 0

            Case "Tipo B - Carta"

                DevRecibType = 1

            Case Else
                DevRecibType = 0

        End Select

    End Function

    ''' <summary>
    ''' Shows PartnerKey modally. If SopDeclneNot is True afterwards, it reveals the partner panel
    ''' and selects the third tab (index 2).
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles TlSoporte.Click
        PartnerKey.ShowDialog()

        If SopDeclneNot = True Then
            PnlPartners.Enabled = True
            PnlPartners.Visible = True
            TabMain.SelectTab(2)
        End If

    End Sub

    ''' <summary>
    ''' Switches to edit mode: Modify is disabled, Save enabled, and both tabs unlocked.
    ''' </summary>
    Private Sub tlmodif_Click(sender As Object, e As EventArgs) Handles tlmodif.Click

        tlmodif.Enabled = False
        tlsave.Enabled = True
        tab1.Enabled = True
        tab2.Enabled = True

        ' The current receipt text is saved before the list is rebuilt with the two types, then
        ' restored so Clear does not lose the shown value.
        Dim si As String = cmbrecibomodel.Text
        cmbrecibomodel.Items.Clear()
        For i As Integer = 0 To 1
            cmbrecibomodel.Items.Add(GetRecibType(i))
        Next
        cmbrecibomodel.Text = si
    End Sub

End Class
