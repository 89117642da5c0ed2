' Opens forms and logs actions by permission code, checks that the program can use its main
' folder, and writes text files. Seguridad checks the user's privilege for a numeric code, opens
' the matching form or sets the shared flag HRespA, and then appends a line to a yearly log
' through GuardarXCosa_Append. Errores_locales, GuardarXCosa_Append and GuardarXCosaOutput all
' write through VB file number 1 and close it before returning, so none of them may run while that
' number is already open. All paths are built from RutaMain, which VerificarPermisosdeRutasyRed
' checks at the start.
Imports MySql.Data.MySqlClient
Imports System
Imports System.Net.Mail
Imports System.Text
Imports System.Media
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html


Imports System.Data.OleDb
Partial Module modmain


    ''' <summary>
    ''' Routes a permission code to its action: every branch except 6 first calls ValidarPrivilegios
    ''' and returns at once if it refuses, so refused attempts are not logged. Codes 1, 2, 3, 5, 18,
    ''' 19, 53, 70 and 91 open a form themselves, and code 26 drops the database. Most other codes
    ''' only set HRespA to True and leave the caller to act on it. The declared result is Boolean,
    ''' and Return Nothing gives False, so every path returns False and callers must read HRespA
    ''' instead.
    ''' </summary>
    Friend Function Seguridad(CodEA As Short, ByVal edescribe As String) As Boolean


        ' Holds the label written to the log. A code with no branch, such as 32, leaves it empty,
        ' so the log line shows only "(edescribe)".
        Dim DetermPross As String = "" ''////Guarda la descripción del proceso que se va a ejecuta

        If CodEA = 1 Then ''////Configuración del Software
            DetermPross = "Configuración"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            ' Sets the main window as MDI parent so the form opens inside the application shell
            ' rather than as a separate window.
            Setup.MdiParent = Main
            Setup.Show()
        ElseIf CodEA = 2 Then
            DetermPross = "Datos del Servidor"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            ' Opened modally, so Seguridad waits here and writes the log entry only after the
            ' dialog closes.
            ConfRut.ShowDialog()
        ElseIf CodEA = 3 Then
            DetermPross = "Usuarios"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            Usuariosf.MdiParent = Main
            Usuariosf.Show()
        ElseIf CodEA = 4 Then
            DetermPross = "Realizar Copia de seguridad"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 5 Then
            DetermPross = "Funciones avanzadas de Base de Datos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            ' MsgBox returns MsgBoxResult, stored as a Short. Its Yes value matches
            ' DialogResult.Yes (6), which is why the comparison below works.
            Dim answer As Short = MsgBox("¿Esta seguro que desea ingresar a esta función?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Avanzado de Base de Datos")
            If answer = DialogResult.Yes Then
                avanced.ShowDialog()
            End If
        ElseIf CodEA = 6 Then
            DetermPross = "Iniciar Producto"
            ' The only listed code that skips the privilege check, so any user gets HRespA set to
            ' True for it.
            HRespA = True
        ElseIf CodEA = 7 Then
            DetermPross = "Modificar datos de Propietario"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 8 Then
            DetermPross = "Eliminar Propietarios"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 9 Then
            DetermPross = "Imprimir lista de Propietarios o Inquilinos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 10 Then
            DetermPross = "Modificar datos de Conjuntos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 11 Then
            DetermPross = "Eliminar Conjuntos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 12 Then
            DetermPross = "Modificar datos de Inmuebles"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 13 Then
            DetermPross = "Eliminar Inmuebles"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 14 Then
            DetermPross = "Importar Inmuebles y Propietarios desde Archivo CSV"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 15 Then
            DetermPross = "Modificar Fondos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 16 Then
            DetermPross = "Eliminar Fondos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 17 Then
            DetermPross = "Ajustar Deuda inmuebles"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 18 Then
            DetermPross = "Reportes generales"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            Reportes.MdiParent = Main
            Reportes.Show()
        ElseIf CodEA = 19 Then
            DetermPross = "Reportes de Pagos y movimientos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            ReportesAll.MdiParent = Main
            ReportesAll.Show()
        ElseIf CodEA = 20 Then
            DetermPross = "Modificar datos de Inquilinos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 21 Then
            DetermPross = "Eliminar Inquilinos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 22 Then
            DetermPross = "Modificar datos de Espacios"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 23 Then
            DetermPross = "Eliminar Espacios"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 24 Then
            DetermPross = "Modificar datos de Contrato"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 25 Then
            DetermPross = "Eliminar Contrato"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 26 Then
            DetermPross = "Eliminar Base de Datos"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            ' A second confirmation after the privilege check. Answering No returns before the log
            ' line is written.
            Dim mfg As Short = MsgBox("¡Quedará un registro almacenado de esta operación!" & vbCrLf & "¿Desea continuar con la eliminación?", vbInformation + vbYesNo, "Eliminar Base de Datos")
            If mfg = vbNo Then Return Nothing
            ' Starts a timer on the advanced form before the drop, so the timer runs while
            ' Dkill_dBase works.
            avanced.Timer1.Enabled = True
            ' The success message is modal at system level. If Dkill_dBase returns False, no
            ' message appears, but the attempt is still logged below.
            If Dkill_dBase(DBGlobal) Then MsgBox("Base de Datos Eliminada Satisfactoriamente", vbInformation + vbSystemModal, "MySql DB")
        ElseIf CodEA = 27 Then
            DetermPross = "Importar Espacios desde Archivo CSV"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 28 Then
            DetermPross = "Modificar Cuota de Espacio"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 29 Then
            DetermPross = "Ingresar a Proveedores"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 30 Then
            DetermPross = "Ingresar a Gastos y Servicios"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 31 Then
            DetermPross = "Eliminar Recibos de Contrato"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 33 Then
            DetermPross = "Eliminar Gasto"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 53 Then
            DetermPross = "Bancos, cuentas y conciliaciones"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            Bancos.MdiParent = Main
            Bancos.Show()
        ElseIf CodEA = 62 Then
            DetermPross = "Modificar datos de proveedor"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 63 Then
            DetermPross = "Eliminar proveedor"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 69 Then
            DetermPross = "Eliminar activación Actual"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 70 Then
            DetermPross = "Empleados"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            empleados.MdiParent = Main
            empleados.Show()
        ElseIf CodEA = 72 Then
            DetermPross = "Eliminar Cuenta"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 83 Then
            DetermPross = "Modificar conciliación de Mes anterior"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        ElseIf CodEA = 91 Then
            DetermPross = "Ingresar en Equipos, inmuebles y Mobiliario"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            invent.MdiParent = Main
            invent.Show()
        ElseIf CodEA = 103 Then
            DetermPross = "Cambiar valor de tasa de cambio otras monedas"
            If Not ValidarPrivilegios(CodEA) Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Return Nothing
            End If
            HRespA = True
        End If
        ' Builds the log file name from the last four characters of Main.lblfecaja, so a date
        ' label ending in a four-digit year gives one LogY file per year. Each line is
        ' tab-separated: date label, time, online user, daily user, machine, action with the
        ' caller's description in parentheses, and Windows user, with a trailing tab. The Boolean
        ' returned by GuardarXCosa_Append is ignored, so a failed write passes silently.
        GuardarXCosa_Append(RutaMain.ToString & EmpFolder & "Servicios\LogY" & Right(Main.lblfecaja.Text, 4) & ".log", Main.lblfecaja.Text & vbTab & TimeOfDay & vbTab & UserOnline & vbTab & UsuarioDiario & vbTab & Yosoy & vbTab & DetermPross & "(" & edescribe & ")" & vbTab & UsuarioWin & vbTab)

        Return Nothing
    End Function

    ''' <summary>
    ''' Hides the two menu items when called with True and shows them when called with False. The
    ''' parameter is ByVal, so flipping it changes only the local copy and never the caller's
    ''' variable.
    ''' </summary>
    Friend Sub DeteneryBloquear(ByVal truep As Boolean)
        If truep Then
            truep = False
        Else
            truep = True
        End If

        Main.PeriodoDeRetenciónDeISLRToolStripMenuItem.Visible = truep

        Main.mnumisce.Visible = truep

    End Sub


    ''' <summary>
    ''' Runs three startup checks in order and stops at the first failure: the main folder exists,
    ''' the Windows user is an administrator, and the main folder can be read and written. It
    ''' returns True only if all three pass.
    ''' </summary>
    Friend Function VerificarPermisosdeRutasyRed() As Boolean
        ''/////Verifica la existencia de la ruta principal
        If Not My.Computer.FileSystem.DirectoryExists(RutaMain.ToString) Then
            ' A missing folder is tested first because the permission check further down needs a
            ' path that exists.
            MsgBox("¡La Ruta principal del programa es incorrecta o No Existe!" & vbCrLf & RutaMain.ToString, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Ruta del programa Incorrecta")
            Return False
        End If
        ''/////Verifica que el usuario de Windows Tenga permisos en este Equipo
        If Not Working_Local() Then
            ' The End statement after this message ends the whole process, so the caller never
            ' gets a result when administrator rights are missing.
            MsgBox("¡No hay Privilegios administrativos en este Equipo!" & vbCrLf & "¡Debe ejecutar este programa como Administrador!")
            End
            Return False
        End If
        ''//////Verifica los permisos de Lectura/Escritura en la Ruta Principal
        If Not Working_StNetworks(RutaMain.ToString) Then
            MsgBox("¡No tiene permisos de Lectura y Escritura en la Ruta Principal Especificada!" & vbCrLf & "¡Verifique los permisos de Archivos Compartidos en el Servidor¡", vbExclamation, "Permiso denegado de Escritura")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes a short error report to the Errores folder under RutaMain. The three parameters are
    ''' written as given.
    ''' </summary>
    Public Sub Errores_locales(ByVal numeroe As String, ByVal errormsg As String, ByVal otrosE As String)

        Dim Archivo5 As String
        ' The file name joins the machine name (Yosoy) with day-month-year, without zero padding,
        ' so each machine gets one file per day.
        Archivo5 = RutaMain.ToString & "Errores\Error " & Yosoy & "." & Today.Day & "-" & Today.Month & "-" & Today.Year & ".txt"

        Try
            ' Output mode replaces the file, so a second error on the same machine and day
            ' overwrites the earlier report instead of adding to it.
            FileOpen(1, Archivo5, OpenMode.Output)
            PrintLine(1, "Informe de error " & Today.Date & ", Ocurrido a las: " & TimeOfDay)
            PrintLine(1, "Error N: " & numeroe & ",  Tipo de Error: " & errormsg)
            PrintLine(1, "En el proceso:" & otrosE)
            PrintLine(1, "Equipo: " & Yosoy & ",  Usuario: " & UserOnline)
            PrintLine(1, "Ruta genereal: " & RutaMain.ToString)
            PrintLine(1, "Ruta Local: " & RutaLocal.ToString)
            FileClose(1)
        Catch ex As Exception
            ' Any failure, such as a missing Errores folder or file number 1 already being open,
            ' is swallowed after closing the handle, so reporting an error never raises a new one.
            FileClose(1)
        End Try

    End Sub


    ''' <summary>
    ''' Appends one line to a text file and returns True on success. The VB string comparison treats
    ''' both Nothing and "" as vbNullString, so either one returns False before any file is touched.
    ''' </summary>
    Friend Function GuardarXCosa_Append(ByVal ArchivoName As String, ByVal XCosaTosave As String) As Boolean

        If ArchivoName = vbNullString Then Return False
        Try
            ' Append mode creates the file if it does not exist. A missing folder, however, raises
            ' an error and sends control to the Catch.
            FileOpen(1, ArchivoName, OpenMode.Append)
            PrintLine(1, XCosaTosave)
            FileClose(1)

            Return True
        Catch ex As Exception
            ' Closes file number 1 even on failure, so the next writer using that number is not
            ' blocked.
            FileClose(1)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes every cell of a DataGridView to a text file as tab-separated lines, row by row, with
    ''' no header line. It returns False if opening or writing fails.
    ''' </summary>
    Friend Function GuardarXCosaOutput(ByVal subji As Object, ByVal nfile As String) As Boolean

        ' The cast is outside the Try, so passing anything other than a DataGridView raises
        ' InvalidCastException to the caller instead of returning False.
        Dim cgrid As System.Windows.Forms.DataGridView = DirectCast(subji, Global.System.Windows.Forms.DataGridView)

        Try
            Dim stline As New StringBuilder()
            ' Output mode replaces any existing file at nfile.
            FileOpen(1, nfile, OpenMode.Output)

            Dim i As Integer, x As Integer
            ' Rows.Count includes the blank new-row placeholder when the grid allows adding rows,
            ' so that row is written as a line of empty fields.
            For i = 0 To cgrid.Rows.Count - 1
                ' Setting Length to 0 clears the builder so each row starts empty while the same
                ' buffer is reused.
                stline.Length = 0
                For x = 0 To cgrid.Columns.Count - 1
                    ' Each value is followed by a tab, including the last one. For example, a row
                    ' holding "A" and 5 is written as "A", tab, "5", tab. A Nothing cell joins as
                    ' an empty string, leaving only its tab.
                    stline.Append(cgrid.Item(x, i).Value & vbTab)

                Next

                PrintLine(1, stline.ToString())

            Next

            FileClose(1)

            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try

    End Function

End Module
