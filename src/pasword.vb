Imports MySql.Data.MySqlClient
Public Class pasword

    Dim valore As Integer
    Private Sub Ingresar()
        Dim ingresoOK As Boolean = False
        If cmbuser.Text = "" Then
            cmbuser.Focus()
            Exit Sub
        End If
        If cmbuser.Text = "d3xdmastercondominios1.0" And txtpasword.Text = "hoy" & Replace(DateAndTime.Today.Date, "/", "") Then
            ClearPasword()
            Exit Sub
        End If
        Dim cpt As New Correo
        Dim myuser As String = cmbuser.Text.ToLower
        ingresoOK = IngresoSafeKeyPass(myuser, txtpasword.Text)

        If ingresoOK Then
            ' The option runs while this dialog is still open: closed and disposed first, a message
            ' or dialog it shows would leave this modal loop running under Mono.
            Seguridad(Val(Me.Tag), lblpasw.Tag)
            Me.Close()
            Me.Dispose()
        Else
            lblpasw.Text = "Usuario o Clave Incorrecta"
            txtpasword.Text = ""
            txtpasword.Focus()
            valore += 1
            If valore = 3 Then
                GuardarCualquierDato_Append(RutaMain.ToString + EmpFolder + "Cuentas\" & "Log" & Replace(Mid(Main.lblfecaja.Text, 4), "/", "") & ".log", Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab &
            UsuarioDiario & vbTab & vbTab & Yosoy & vbTab & "** ¡Intento fallido de ingreso! **" & vbTab & UsuarioWin & vbTab & "")
                Me.Close()
                Me.Dispose()
            End If
        End If
    End Sub

    Private Sub ClearPasword()
        MsgBox("¡Se ha recibido una solicitud Maestra de Password!", MsgBoxStyle.Critical, "Maestro de Password")
        Dim ContinueProcess As Short = MsgBox("¿Desea continuar con el proceso?", vbQuestion + vbYesNo, "Master Password")
        If ContinueProcess = vbNo Then Exit Sub
        PartnerKey.ShowDialog()
        If SopDeclneNot = False Then Exit Sub
        Dim clrPss As New SoportePrivAction
        If clrPss.YouClearPasword Then
            GuardarCualquierDato_Append(RutaMain.ToString + EmpFolder + "Cuentas\" & "Log" & Replace(Mid(Main.lblfecaja.Text, 4), "/", "") & ".log", Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab & _
                                       UsuarioDiario & vbTab & vbTab & Yosoy & vbTab & _
                                       "Cambio maestro de Password(Todos los Uusarios)" & vbTab & UsuarioWin & vbTab & "")
            MsgBox("¡Cambio realizado Satisfactoriamente!", vbInformation, "Cambio Realizado en Cliente")
            cmbuser.Text = ""
            txtpasword.Text = ""
            cmbuser.Focus()
        Else
            MsgBox("¡Cambio No Realizado!", vbExclamation, "Cambio No Realizado")
            Exit Sub
        End If
    End Sub
    Private Sub cmbuser_GotFocus(sender As Object, e As EventArgs) Handles cmbuser.GotFocus
        cmbuser.SelectionStart = 0
        cmbuser.SelectionLength = cmbuser.Text.Length
    End Sub

    Sub ListarUsuarios()
        Dim conString As New MySqlConnectionStringBuilder
        With conString
            .Server = Ser_localHost
            .Database = DBGlobal
            .UserID = UserD3xDRoot
            .Password = PassD3xDRoot
            .ConnectionTimeout = 240
        End With
        cmbuser.Items.Clear()
        Try
            Using conectadoSucursal As New MySqlConnection(conString.ToString)
                conectadoSucursal.Open()
                Dim que As String = "select user from usuarios order by user asc"
                Dim cmd As New MySqlCommand(que, conectadoSucursal)
                Using rd As MySqlDataReader = cmd.ExecuteReader
                    While rd.Read
                        cmbuser.Items.Add(rd.GetString("user"))
                    End While
                    conectadoSucursal.Close()
                End Using
            End Using
            If UsuarioDiario <> "" Then
                cmbuser.Text = UsuarioDiario
                txtpasword.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub FixUseraddOne()
        If CrearVarios("INSERT INTO usuarios(user, password, logsg, permisos, logsr) VALUES('master',SHA2('0000',256),25,' " & StrDup(25, "1") & "',0)", 0) Then
            ListarUsuarios()
        End If
    End Sub

    Private Sub password_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        valore = 0
        lblpasw.Text = ""
        ListarUsuarios()

        If cmbuser.Items.Count = 0 Then
            FixUseraddOne()
        End If
    End Sub

    Private Sub cmbuser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbuser.KeyPress
        Select Case Asc(e.KeyChar)
            Case 27 'Escape
                Me.Close()
                Me.Dispose()
            Case 13 'enter
                txtpasword.Focus()
        End Select
    End Sub
    Private Sub txtpasword_GotFocus(sender As Object, e As EventArgs) Handles txtpasword.GotFocus
        txtpasword.SelectionStart = 0
        txtpasword.SelectionLength = txtpasword.Text.Length
    End Sub


    Private Sub txtpasword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpasword.KeyPress
        Select Case Asc(e.KeyChar)
            Case 13 ' ENTER
                Ingresar()
            Case 27 'Escape
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

End Class
