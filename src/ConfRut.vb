Imports MySql.Data.MySqlClient
Public Class ConfRut
    ''' <summary>
    ''' True once the settings file was written. Leaving the start-up dialog ("Salir") without it
    ''' ends the program, which has no server to connect to.
    ''' </summary>
    Dim guardado As Boolean

    Private Sub ConfRut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbltitulo.BackColor = MyColorDordaBex
        ' btnexit is set by the caller before the dialog opens, so only the fields are filled.
        If My.Computer.FileSystem.FileExists(RutaLocal.ToString & Tnfileinfo) Then
            ' The values LeerInicio left in the globals. DBGlobal already holds DBASE & PATH4.
            txtnombre.Text = Fantasia.ToString
            chkremoto.Checked = WhereIam
            txtserver.Text = Ser_localHost
            txtbase.Text = DBGlobal
            txtclavebase.Text = Password_Global
            txtprincipal.Text = RutaMain.ToString
            txtrespaldo.Text = RutaBackup.ToString
            ' An empty PATH3 comes back as a lone "\" (AsiggDats ends every folder with one).
            txtmysql.Text = If(RutaMysqlS.ToString = "\", "", RutaMysqlS.ToString)
            txtnube.Text = RoutInCloud.ToString
            txtcarpeta.Text = Replace(Mid(EmpFolder, Len(TnFold) + 1), "\", "")
            chktareas.Checked = NroInstancias
            txtusuario.Text = UserD3xDRoot
            txtclave.Text = PassD3xDRoot
        Else
            ' A plain local install: the program's own folder holds the data and help pages.
            txtnombre.Text = "Principal"
            txtserver.Text = "localhost"
            txtbase.Text = "condominios"
            txtprincipal.Text = RutaLocal.ToString
            txtrespaldo.Text = RutaLocal.ToString & "Backup\"
            txtmysql.Text = RutaMysqlS.ToString
            txtusuario.Text = "condominios"
        End If
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        If txtserver.Text.Trim = "" Or txtbase.Text.Trim = "" Or txtprincipal.Text.Trim = "" Then
            MsgBox("¡Debe especificar el Servidor, la Base de Datos y la Carpeta Principal!", MsgBoxStyle.Exclamation, "Datos incompletos")
            Exit Sub
        End If
        ' LeerInicio takes the user and password only when both are given.
        If txtusuario.Text.Trim = "" Or txtclave.Text = "" Then
            MsgBox("¡Debe especificar el Usuario y la Clave del Servidor de Datos!", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtusuario.Focus()
            Exit Sub
        End If
        If Not ProbarServidor() AndAlso MsgBox("¡No se puede conectar con la Base de Datos indicada!" & vbCrLf & "¿Desea guardar los datos de todos modos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Servidor de Datos") = MsgBoxResult.No Then
            Exit Sub
        End If
        If Not GuardarInicio() Then
            MsgBox("¡No se pudo escribir el archivo de configuración!" & vbCrLf & RutaLocal.ToString & Tnfileinfo, MsgBoxStyle.Critical, "Datos del Servidor")
            Exit Sub
        End If
        LeerInicio()
        Try
            MakeFoldersVersion(RutaMain.ToString & EmpFolder)
            My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & EmpFolder & "Cuentas")
            My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & "Errores")
            My.Computer.FileSystem.CreateDirectory(RutaBackup.ToString)
        Catch ex As Exception
            MsgBox("¡No se pudieron crear las carpetas del programa!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Datos del Servidor")
        End Try
        guardado = True
        MsgBox("¡Datos del Servidor guardados satisfactoriamente!", MsgBoxStyle.Information, "Datos del Servidor")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens and closes one connection with the typed values, waiting at most 10 seconds.
    ''' </summary>
    Private Function ProbarServidor() As Boolean
        Dim cadena As New MySqlConnectionStringBuilder
        With cadena
            .Server = txtserver.Text.Trim
            .Database = txtbase.Text.Trim & txtnumbase.Text.Trim
            .UserID = txtusuario.Text.Trim
            .Password = txtclave.Text
            .ConnectionTimeout = 10
        End With
        Try
            Using cnx As New MySqlConnection(cadena.ToString)
                cnx.Open()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes one block in the order LeerInicio reads it: each line starts with a character that
    ''' the reader drops, the three secrets go through EncriptarCadena, and [/EMP] closes the block.
    ''' </summary>
    Private Function GuardarInicio() As Boolean
        Dim cifra As New Correo
        Dim nf As Integer = FreeFile()
        Try
            My.Computer.FileSystem.CreateDirectory(RutaLocal.ToString & "Center")
            FileOpen(nf, RutaLocal.ToString & Tnfileinfo, OpenMode.Output)
            PrintLine(nf, "// Datos del Servidor")
            PrintLine(nf, "*[EMP]")
            PrintLine(nf, "*NAME=" & txtnombre.Text.Trim)
            PrintLine(nf, "*TYPE=" & If(chkremoto.Checked, 2, 1))
            PrintLine(nf, "*SERVER=" & txtserver.Text.Trim)
            PrintLine(nf, "*DBASE=" & txtbase.Text.Trim)
            PrintLine(nf, "*PASSDB=" & cifra.EncriptarCadena(txtclavebase.Text))
            PrintLine(nf, "*PATH1=" & txtprincipal.Text.Trim)
            PrintLine(nf, "*PATH2=" & txtrespaldo.Text.Trim)
            PrintLine(nf, "*PATH3=" & txtmysql.Text.Trim)
            PrintLine(nf, "*PREF=" & If(chkpref.Checked, 1, 0))
            PrintLine(nf, "*PATH4=" & txtnumbase.Text.Trim)
            PrintLine(nf, "*PATH5=" & txtcarpeta.Text.Trim)
            PrintLine(nf, "*PATH6=" & txtnube.Text.Trim)
            PrintLine(nf, "*TASK=" & If(chktareas.Checked, 1, 0))
            PrintLine(nf, "*UDBMN=" & cifra.EncriptarCadena(txtusuario.Text.Trim))
            PrintLine(nf, "*PSDBM=" & cifra.EncriptarCadena(txtclave.Text))
            PrintLine(nf, "*PDFRE=")
            PrintLine(nf, "[/EMP]")
            FileClose(nf)
            Return True
        Catch ex As Exception
            FileClose(nf)
            Return False
        End Try
    End Function

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub ConfRut_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not guardado And btnexit.Text = "Salir" Then End
        Me.Dispose()
    End Sub
End Class
