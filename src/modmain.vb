' Holds application-wide state for the condominium program and the startup routines that fill it
' from the MySQL database and from a per-user ini file. The shared StringBuilders are cleared with
' Length = 0 and refilled in place by CargarSetupValues, CheckListConjuntosAll and
' CONF_LOCAL_open, so code holding them sees reloaded values. VerificarVerDB and
' QuitarVerificarVerDB compare the schema version stored in the fijos table with MyDBersion: an
' older database is passed to ActualizarBasedeDatos, and a newer one ends the process.
' CargarSetupValues and CheckListConjuntosAll both rebuild the main window title from company and
' complex data, so each relies on the values the other has already loaded. ValidarPrivilegios and
' CalcPrivilegios grant menu access from Quien_Es, whose first two characters are a user level and
' whose remainder is a string of 0/1 flags.
Imports Condominios.modEnum
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports System.Text
Imports System.Math

Partial Module modmain
    Friend Const MyOwnCode As String = "6"
    Friend Const SoftName As String = "Sistemas DordaBex - Condominios "
    ''' <summary>
    ''' Schema version this build expects; it is compared numerically with fijos.hdbmysqlversion, so
    ''' "16" accepts a database at 16 and upgrades anything lower.
    ''' </summary>
    Friend Const MyDBersion As String = "16"
    Friend Const Publicity As String = " Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.dordabex.com"
    Friend Const nUnlookey As String = "<unlock-key>"
    Friend Const dataBback As String = "C18.sql"
    Friend Const lonuevo As String = "http://www.dordabex.com/ve/?whit=productos/condominios_/last_modified"
    Friend Const Tidentifica As String = "Administradora"
    Friend Const TnFold As String = "iAdmin"
    Friend Const TnDaBas As String = "DORDABEX_CONDOMIN_A"
    Friend Const TnExplico As String = "\Sistemas DordaBex\DordaBex Condominios\"
    Friend Const Tnfileinfo As String = "Center\eLoad.ini"
    Friend SopDeclneNot As Boolean = False
    Friend DBGlobal As String = "DORDABEX_CONDOMIN_A" ' Constante con el nombre de la BASE DE DATOS
    Friend Ser_localHost As String = "localhost"
    Friend Password_Global As String = "<password>"
    ''' <summary>
    ''' CONF_LOCAL_open appends EmpFolder directly to this path, so its text must already end with a
    ''' backslash.
    ''' </summary>
    Friend RutaMain As New StringBuilder 'para conocer la ruta principal  de instalacion del programa
    Friend RoutInCloud As New StringBuilder
    Friend RutaLocal As New StringBuilder ' Para conocer la ruta de localizacion del programa
    Friend RutaBackup As New StringBuilder ' Para conocer el camino de donde se debe copiar los Back-Up
    Friend RutaMysqlS As New StringBuilder ' Ruta de los ejecutables MySql.exe
    Friend EmpFolder As String = "iAdmin\"
    Friend NPremisE As New StringBuilder
    ''' <summary>
    ''' Both hold flag strings read from the first two lines of the user ini file; a value shorter
    ''' than 12 characters is replaced by twelve "1" characters.
    ''' </summary>
    Friend LosMediosCobros As New StringBuilder
    Friend LosMediosPagos As New StringBuilder
    Friend UserDordaBexRoot As String = "root_dordabex"
    Friend PassDordaBexRoot As String = "<db-password>"
    Friend NombreEmpresa As New StringBuilder
    Friend RifEmpresa As New StringBuilder
    Friend DirEmpresa As New StringBuilder
    Friend TelEmpresa As New StringBuilder
    Friend MensajeA As New StringBuilder
    Friend MensajeB As New StringBuilder
    Friend CorreoEmp As New StringBuilder
    Friend Fantasia As New StringBuilder
    Friend socilanetempresa As New StringBuilder
    Friend bancoempresa As New StringBuilder
    Friend ctanroempresa As New StringBuilder
    Friend NombreCjto As New StringBuilder
    Friend RifCjto As New StringBuilder
    Friend DirCjto As New StringBuilder
    Friend TelCjto As New StringBuilder
    Friend CorreoCjto As New StringBuilder
    Friend ElTipoCjto As New StringBuilder
    Friend MaxConuntosPermitidos As Integer = 1
    Friend Mtask As Short
    Friend Mone As New StringBuilder
    Friend Mone1 As New StringBuilder
    Friend Mone2 As New StringBuilder
    Friend IDpais As New StringBuilder
    Friend IVApais As New StringBuilder
    Friend MoneSimb As New StringBuilder
    Friend NombrePais As New StringBuilder
    Friend NroInstancias As Boolean = False
    Friend decTot As Short = 2
    ''' <summary>
    ''' Overwritten from fijos.hintg in CargarSetupValues, where any value of 0 or 1, including
    ''' empty or non-numeric text, falls back to 862.
    ''' </summary>
    Friend CodigoCountryMain As Integer = 862
    Friend MyColorDordaBex As Color = Color.DodgerBlue
    Friend LoclAllSystesms As Boolean = False
    '========================================================
    Friend WhereIam As Boolean
    Friend UserOnline As String
    ''' <summary>
    ''' The first two characters are the user level tested in Seguro and ValidarPrivilegios; the
    ''' characters from the third on are the flags that CalcPrivilegios reads by zero-based
    ''' position.
    ''' </summary>
    Friend Quien_Es As String
    Friend UsuarioDiario As String
    Friend Yosoy As String
    Friend UsuarioWin As String
    Friend Ltrue As Boolean
    Friend LdemoX As Byte
    '================================
    Friend Const Nmayor As String = "1"
    Friend Const Nminor As String = "0"
    Friend Const Nmrev As String = "9"
    Friend Const Nmdate As String = "07DC25"
    ''' <summary>
    ''' Joins the three parts with dots, giving "1.0.9", which is shown in the main window title.
    ''' </summary>
    Friend Const localVert As String = Nmayor + "." + Nminor + "." + Nmrev
    '-------------------------------------------------------------------------------
    Friend Vmone1 As Double
    Friend Vmone2 As Double

    Friend PvpEnOtraMOneda, Sicoletilla As Boolean
    Friend Code As Integer
    Friend MkBack1, EnvMail, WhitOutSafe, HRespA As Boolean
    Friend Nc1, Nc2, Nc3, Nc4, Nc5 As String
    Friend eDec As Boolean
    ''' <summary>
    ''' Id of the first row of the conjunto table, or 0 when that table is empty or cannot be read.
    ''' </summary>
    Friend IdCjtoActual As Short
    Friend MyCodeCountry As Short
    Friend Tipoimpresion As Integer
    ''' <summary>
    ''' Works on the shared connection CoN and the shared command, adapter and table, and reads the
    ''' first row of FIJOS with no filter. It returns True when the version matches, returns the
    ''' upgrade result when the database is older, and ends the program when it is newer.
    ''' </summary>
    Public Function QuitarVerificarVerDB() As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Return False
        End If
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "Select hdbmysqlversion FROM FIJOS;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                MsgBox("No se encuentra la Base de Datos", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "No existe Base de datos")
                Return False
            End If
            Dim MiDBersion As Integer
            ' Val on the trimmed text turns an empty column into 0, which is lower than the
            ' expected version and so leads to an upgrade from 0; for example, 14 against "16"
            ' calls ActualizarBasedeDatos(14).
            MiDBersion = Val(Trim(MyData.Rows(0).Item("hdbmysqlversion").ToString))
            CN_Close(CoN)
            If MiDBersion > Val(MyDBersion) Then
                MsgBox("¡Debe tener una Versión Superior del Programa a 1.0.9!", MsgBoxStyle.Exclamation, "Incompatibilidad de Base de Datos")
                End
                Return False
            End If
            If MiDBersion < Val(MyDBersion) Then
                Dim Actualizado As Boolean
                Actualizado = ActualizarBasedeDatos(MiDBersion)
                If Actualizado Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        Finally
            CN_Close(CoN)
        End Try
    End Function



    ''' <summary>
    ''' Unlike QuitarVerificarVerDB, this opens its own connection with a four-minute timeout and
    ''' reads only the fijos row with hdecov=10. On success it returns the same version outcome: a
    ''' match gives True, an older database gives the upgrade result, and a newer or missing one
    ''' ends the program.
    ''' </summary>
    Friend Function VerificarVerDB() As Boolean
        Dim iCSB As MySqlConnectionStringBuilder
        iCSB = New MySqlConnectionStringBuilder
        iCSB.Server = Ser_localHost
        iCSB.Database = DBGlobal
        iCSB.UserID = UserD3xDRoot
        iCSB.Password = PassD3xDRoot
        iCSB.ConnectionTimeout = 240 ' 4 Minutos
        With iCSB

            Dim ReConect As Boolean = False
            Dim MiDBersion As Integer = 0
            ' Counts connection attempts so the jump back to Again happens once; after
            ' TestConecctions has run, a second failure returns False.
            Dim Cuantas As Short = 0
Again:
            Try
                Using Cnx As New MySqlConnection(iCSB.ToString)
                    Cnx.Open()
                    Dim SQLquery As String = "select hdbmysqlversion from fijos where hdecov=10"
                    Dim miComm As New MySqlCommand(SQLquery, Cnx)
                    Using READ As MySqlDataReader = miComm.ExecuteReader
                        While READ.Read
                            ' Each row read overwrites the value, so when several rows match, the
                            ' last one read decides the version.
                            MiDBersion = READ.GetInt32("hdbmysqlversion")
                        End While
                        Cnx.Close()
                        Cnx.Dispose()

                    End Using
                End Using
            Catch ex As Exception
                If Cuantas = 0 Then
                    TestConecctions()
                    Cuantas += 1
                    GoTo Again
                Else
                    Return False
                End If
            End Try

            ' No matching row leaves the version at 0, which is treated as a missing database and
            ' ends the program after the message.
            If MiDBersion <= 0 Then
                MsgBox("No se encuentra la Base de Datos", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "No existe Base de datos")
                End
                Return False
            End If
            If MiDBersion > MyDBersion Then
                MsgBox("¡Debe tener una Versión Superior del Programa a 1.0.9!", MsgBoxStyle.Exclamation, "Incompatibilidad de Base de Datos")
                End
                Return False
            End If
            ReConect = True
            ' Example: a stored version of 15 against 16 runs ActualizarBasedeDatos(15), and its
            ' result becomes the return value.
            If MiDBersion < MyDBersion Then
                Dim Actualizado As Boolean
                Actualizado = ActualizarBasedeDatos(MiDBersion)
                If Actualizado Then
                    ReConect = True
                Else
                    ReConect = False
                End If
            End If
            Return ReConect
        End With
    End Function

    ''' <summary>
    ''' Loads the fijos row with hdecov=10 into the shared company, currency and option fields. It
    ''' returns True only when that row exists. PrepararFormatosdePaises runs after every query that
    ''' does not throw, even when no row is found. Any exception shows the error and returns False.
    ''' </summary>
    Public Function CargarSetupValues() As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Return False
        End If
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN

            Dim DocD As String
            DocD = "select * from fijos where hdecov=10;"
            Dim SqlSONd As String = ""
            MyCommand.CommandText = DocD + SqlSONd
            MyAdapter.SelectCommand = MyCommand

            MyAdapter.Fill(MyData)
            Dim reCorred As Boolean = False
            If MyData.Rows.Count > 0 Then

                Mone.Length = 0
                Mone.Append(MyData.Rows(0).Item("hfmone1").ToString)
                Mone1.Length = 0 : Mone1.Append(MyData.Rows(0).Item("hfmone2").ToString)
                Mone2.Length = 0 : Mone2.Append(MyData.Rows(0).Item("hfmone3").ToString)

                ' Reemplazardecimales is applied only when the column is numeric, so the rate
                ' keeps its earlier value otherwise.
                If IsNumeric(MyData.Rows(0).Item("hvmone2").ToString) Then Vmone1 = Reemplazardecimales(MyData.Rows(0).Item("hvmone2").ToString)
                If IsNumeric(MyData.Rows(0).Item("hvmone3").ToString) Then Vmone2 = Reemplazardecimales(MyData.Rows(0).Item("hvmone3").ToString)
                ' Any non-zero value turns the option on: "0" or empty gives False, and "2" gives
                ' True. EnvMail below reads the same column hvacio1.
                Sicoletilla = Not (Val(MyData.Rows(0).Item("hvacio1").ToString) = 0)
                PvpEnOtraMOneda = Not (Val(MyData.Rows(0).Item("hvacio3").ToString) = 0)


                NombreEmpresa.Length = 0 : NombreEmpresa.Append(MyData.Rows(0).Item("hempresaf").ToString)
                RifEmpresa.Length = 0
                ' A registry value starting with "%" is stored encrypted: the first character is
                ' removed and the rest is passed to Correo.DesEncriptarCadena; otherwise the text
                ' is used as stored.
                If Microsoft.VisualBasic.Left(MyData.Rows(0).Item("hregistro").ToString, 1) = "%" Then
                    Dim myEncripting As New Correo
                    RifEmpresa.Append(myEncripting.DesEncriptarCadena(MyData.Rows(0).Item("hregistro").ToString.Remove(0, 1)))
                Else
                    RifEmpresa.Append(MyData.Rows(0).Item("hregistro").ToString)
                End If
                DirEmpresa.Length = 0 : DirEmpresa.Append(MyData.Rows(0).Item("hdireccion").ToString)
                TelEmpresa.Length = 0 : TelEmpresa.Append(MyData.Rows(0).Item("htelefono").ToString)
                MensajeA.Length = 0 : MensajeA.Append(MyData.Rows(0).Item("hmensaje1").ToString)
                MensajeB.Length = 0 : MensajeB.Append(MyData.Rows(0).Item("hintegra").ToString)
                CorreoEmp.Length = 0 : CorreoEmp.Append(MyData.Rows(0).Item("hcorreo").ToString)
                socilanetempresa.Length = 0 : socilanetempresa.Append(MyData.Rows(0).Item("hsocial").ToString)
                bancoempresa.Length = 0 : bancoempresa.Append(MyData.Rows(0).Item("hbanco").ToString)
                ctanroempresa.Length = 0 : ctanroempresa.Append(MyData.Rows(0).Item("hnrocuenta").ToString)


                If NombreEmpresa.ToString <> MyData.Rows(0).Item("hempresaf").ToString Then NombreEmpresa.Append(MyData.Rows(0).Item("hempresaf").ToString)

                ' Left cuts the company name to 70 characters. The complex type and name come from
                ' CheckListConjuntosAll and are empty if it has not run yet.
                Main.Text = SoftName + " Ver.  " + localVert + " - " + Microsoft.VisualBasic.Left(NombreEmpresa.ToString, 70) + " [" + ElTipoCjto.ToString + " " + NombreCjto.ToString + "]"
                '-----------------------------------------------------------
                CodigoCountryMain = Val(MyData.Rows(0).Item("hintg").ToString)
                If CodigoCountryMain <= 1 Then CodigoCountryMain = 862
                '------------------- Estas Lineas Cambian su Base de la 1.0.9 (Condminios)
                MkBack1 = MyData.Rows(0).Item("hvacio0").ToString
                EnvMail = MyData.Rows(0).Item("hvacio1").ToString
                ' Val yields 0 for empty or non-numeric text.
                Tipoimpresion = Val(MyData.Rows(0).Item("hvacio2").ToString)


                reCorred = True
            End If
            CN_Close(CoN)
            PrepararFormatosdePaises()
            Return reCorred
        Catch ex As Exception
            CN_Close(CoN)
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error " + Err.Number.ToString)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Refreshes only the two exchange rates from the same fijos row. A failed connection or query
    ''' leaves the previous rates unchanged and reports nothing.
    ''' </summary>
    Public Sub ReCargarTasasdeCambio()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Exit Sub
        End If
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            Dim DocD As String

            DocD = "select hvmone2,hvmone3 from fijos where hdecov=10;"

            Dim SqlSONd As String = ""
            MyCommand.CommandText = DocD + SqlSONd
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Dim reCorred As Boolean = False

            If MyData.Rows.Count > 0 Then

                If IsNumeric(MyData.Rows(0).Item("hvmone2").ToString) Then Vmone1 = Reemplazardecimales(MyData.Rows(0).Item("hvmone2").ToString)
                If IsNumeric(MyData.Rows(0).Item("hvmone3").ToString) Then Vmone2 = Reemplazardecimales(MyData.Rows(0).Item("hvmone3").ToString)

            End If
            CN_Close(CoN)


        Catch ex As Exception
            CN_Close(CoN)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reads the ini file for the current user (Yosoy) under the install path and sets the
    ''' payment-method flags and WhitOutSafe. A missing file is skipped silently. Fixed file number
    ''' 1 is used, so no other file may be open on that number while this runs.
    ''' </summary>
    Friend Sub CONF_LOCAL_open()
        Dim archivo1 As String
        archivo1 = RutaMain.ToString + EmpFolder + "Data\" + Yosoy + "_con.ini"
        If Not My.Computer.FileSystem.FileExists(archivo1) Then Exit Sub


        ' Holds up to 14 lines; a longer file throws on the fifteenth, and the catch only closes
        ' the file, so no settings are applied.
        Dim vacr(13) As String
        Dim J As Integer
        Try

            FileOpen(1, archivo1, OpenMode.Input)
            Do While Not EOF(1)
                ' Mid from position 2 drops the first character of every line, so only the text
                ' after it is stored.
                vacr(J) = Mid(LineInput(1), 2) : J += 1
            Loop

            ' A file with fewer than two lines leaves an entry as Nothing, and this Length check
            ' then throws; settings after that point keep their old values. Example of the
            ' default: "1011" is replaced by "111111111111".
            If vacr(0).Length < 12 Then vacr(0) = "111111111111"
            LosMediosCobros.Length = 0 : LosMediosCobros.Append(Trim(vacr(0)))
            LosMediosPagos.Length = 0
            If vacr(1).Length < 12 Then vacr(1) = "111111111111"
            LosMediosPagos.Append(Trim(vacr(1)))

            ' The third line is a switch: any value above 1 is reset to 0, so "1" turns
            ' WhitOutSafe on and "5" turns it off.
            If Val(vacr(2)) > 1 Then vacr(2) = 0
            WhitOutSafe = Not (Val(vacr(2)) = 0)
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the complex fields and fills them from the first row of conjunto only. It returns the
    ''' total row count, or 0 when the table is empty or the query fails.
    ''' </summary>
    Friend Function CheckListConjuntosAll() As Integer
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Return 0
        End If
        Try
            Dim J As Integer
            MyData = New DataTable
            MyCommand.Connection = CoN

            Dim DocD As String

            MyCommand.CommandText = "select cjid,cjnombre,cjtipo,cjrif,cjcity,cjestado,cjdireccion,cjcorreo,cjtelefono from conjunto"
            MyAdapter.SelectCommand = MyCommand

            MyAdapter.Fill(MyData)
            NombreCjto.Length = 0
            RifCjto.Length = 0
            DirCjto.Length = 0
            TelCjto.Length = 0
            CorreoCjto.Length = 0
            ElTipoCjto.Length = 0
            IdCjtoActual = 0
            J = 0
            If MyData.Rows.Count > 0 Then
                If J = 0 Then
                    NombreCjto.Append(MyData.Rows(J).Item("cjnombre").ToString.ToUpper)
                    ' Upper-cases and trims the RIF and removes dashes; for example, "j-123-4"
                    ' becomes "J1234".
                    RifCjto.Append(Replace(Trim(MyData.Rows(J).Item("cjrif").ToString.ToUpper), "-", ""))
                    ' Builds one address line as "address, city, state" from three columns.
                    DirCjto.Append(MyData.Rows(J).Item("cjdireccion").ToString + ", " + MyData.Rows(J).Item("cjcity").ToString + ", " + MyData.Rows(J).Item("cjestado").ToString)
                    TelCjto.Append(MyData.Rows(J).Item("cjtelefono").ToString)
                    CorreoCjto.Append(MyData.Rows(J).Item("cjcorreo").ToString)
                    IdCjtoActual = Val(MyData.Rows(J).Item("cjid").ToString)
                    ElTipoCjto.Append(DeV_nameTipo(Val(MyData.Rows(J).Item("cjtipo").ToString)))
                    ' The title is rebuilt only when a row exists, so an empty table leaves the
                    ' previous title in place.
                    Main.Text = SoftName + " Ver.  " + localVert + " - " + Microsoft.VisualBasic.Left(NombreEmpresa.ToString, 70) + " [" + ElTipoCjto.ToString + " " + NombreCjto.ToString + "]"
                End If
                J = MyData.Rows.Count
            End If
            CN_Close(CoN)
            Return J
        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Maps stored type codes 1 to 5 to display names; any other code gives an empty string.
    ''' DeV_IDTipo below is its inverse.
    ''' </summary>
    Friend Function DeV_nameTipo(ilo As Integer) As String
        Select Case ilo
            Case 1
                Return "Complejo"
            Case 2
                Return "C.Comercial"
            Case 3
                Return "Edificio"
            Case 4
                Return "Estacionamiento"
            Case 5
                Return "Residencias"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Needs an exact match with one of the five names from DeV_nameTipo; any other text gives 0.
    ''' </summary>
    Friend Function DeV_IDTipo(ilo As String) As Integer
        Select Case ilo
            Case "Complejo"
                Return 1
            Case "C.Comercial"
                Return 2
            Case "Edificio"
                Return 3
            Case "Estacionamiento"
                Return 4
            Case "Residencias"
                Return 5
        End Select
        Return 0
    End Function
    ''' <summary>
    ''' Because And binds tighter than Or, validation is skipped only when WhitOutSafe is on and the
    ''' user level is "25" or "24". In that case Seguridad is called directly. Otherwise the code
    ''' and description travel to the pasword form through the Tag properties of the form and of its
    ''' label before it is shown modally.
    ''' </summary>
    Friend Function Seguro(CodEA As Short, edescribe As String) As Boolean
        Dim Ue As String = Microsoft.VisualBasic.Left(Quien_Es, 2)
        Dim HacerVAlidaciones As Boolean = True
        If WhitOutSafe And Ue = "25" Or WhitOutSafe And Ue = "24" Then HacerVAlidaciones = False ' Correccion Para Cuando no se requiere seguridad en las claves que no puede pasar - Solo son validos los usuarios 24 y 25

        If HacerVAlidaciones Then
            pasword.Tag = CodEA
            pasword.lblpasw.Tag = edescribe
            pasword.ShowDialog()
        Else
            Seguridad(CodEA, edescribe)
        End If
    End Function

    ''' <summary>
    ''' The position ubica is zero-based, and Mid is one-based, hence the +1. Example: with "101"
    ''' and position 1, Mid returns "0" and the result is False. A position past the end gives empty
    ''' text, and converting empty text to Integer throws.
    ''' </summary>
    Public Function CalcPrivilegios(listo As String, ubica As Integer) As Boolean
        Dim ExtraerC As Integer = Mid(listo, ubica + 1, 1)
        If ExtraerC = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Level 25 gets everything. Level 24 gets menu ids not listed, is denied 2, 3 and 5, and needs
    ''' a flag for the listed ids. Level 23 gets only menu 6. Level 22 gets menu 6 plus the flagged
    ''' ids, and is denied anything else. Level 20 gets a fixed list with no flags. Any other level
    ''' gets menu 6, plus 9 and 19 through flags 0 and 1.
    ''' </summary>
    Friend Function ValidarPrivilegios(ubica As Integer) As Boolean
        ' The level is the first two characters, and the flag string starts at the third. For
        ' example, "24110000000000" gives level "24" and flags "110000000000".
        Dim ltu As String = Microsoft.VisualBasic.Left(Quien_Es, 2)
        Dim listp As String = Mid(Quien_Es, 3)
        If ltu = 25 Then Return True ' Super Adminitrador
        If ltu = 24 Then
            ValidarPrivilegios = False
            ' Each listed menu id maps to one flag position; with flags "110000000000", menu 4
            ' (flag 1) is allowed and menu 8 (flag 2) is denied.
            Select Case ubica
                Case 1 ' Cuenta de Usuarios y Permisos
                    If CalcPrivilegios(listp, 0) Then
                        Return True
                    End If
                Case 4 ' Copias de Seguridad de su Data
                    If CalcPrivilegios(listp, 1) Then
                        Return True
                    End If
                Case 8 ' Validaciones
                    If CalcPrivilegios(listp, 2) Then
                        Return True
                    End If
                Case 11 ' Tipo de Cambio
                    If CalcPrivilegios(listp, 3) Then
                        Return True
                    End If
                Case 13 ' Formato Fecha
                    If CalcPrivilegios(listp, 4) Then
                        Return True
                    End If
                Case 16 ' Reevaluacion Literal Montos
                    If CalcPrivilegios(listp, 5) Then
                        Return True
                    End If
                Case 17 ' Reevaluacion **
                    If CalcPrivilegios(listp, 6) Then
                        Return True
                    End If
                Case 72 ' Configuraciones Linux
                    If CalcPrivilegios(listp, 7) Then
                        Return True
                    End If
                Case 19
                    If CalcPrivilegios(listp, 8) Then
                        Return True
                    End If
                Case 21 ' Bancos
                    If CalcPrivilegios(listp, 9) Then
                        Return True
                    End If
                Case 23 ' Plan de Cuentas
                    If CalcPrivilegios(listp, 10) Then
                        Return True
                    End If
                Case 24 ' Menu de Correos
                    If CalcPrivilegios(listp, 11) Then
                        Return True
                    End If
                Case 2, 3, 5
                    Return False
                Case Else
                    Return True ' Opciones para todos
            End Select
            Return False
        End If
        If ltu = 23 Then
            ValidarPrivilegios = False
            Select Case ubica
                Case 6 ' Menu de Usuario
                    Return True
            End Select
            Return False
        End If
        If ltu = 22 Then
            ValidarPrivilegios = False
            ' The same menu id can map to a different flag position than under level 24; for
            ' example, 17 uses flag 5 here but flag 6 there.
            Select Case ubica
                Case 6 '  Menu de Usuario
                    Return True
                Case 7
                    If CalcPrivilegios(listp, 0) Then
                        Return True
                    End If
                Case 9
                    If CalcPrivilegios(listp, 1) Then
                        Return True
                    End If
                Case 10
                    If CalcPrivilegios(listp, 2) Then
                        Return True
                    End If
                Case 12
                    If CalcPrivilegios(listp, 3) Then
                        Return True
                    End If
                Case 15
                    If CalcPrivilegios(listp, 4) Then
                        Return True
                    End If
                Case 17
                    If CalcPrivilegios(listp, 5) Then
                        Return True
                    End If
                Case 53
                    If CalcPrivilegios(listp, 6) Then
                        Return True
                    End If
                Case 18
                    If CalcPrivilegios(listp, 7) Then
                        Return True
                    End If
                Case 19
                    If CalcPrivilegios(listp, 8) Then
                        Return True
                    End If
                Case 20
                    If CalcPrivilegios(listp, 9) Then
                        Return True
                    End If
                Case 22
                    If CalcPrivilegios(listp, 10) Then
                        Return True
                    End If
                Case 24
                    If CalcPrivilegios(listp, 11) Then
                        Return True
                    End If
                Case Else
                    Return False
            End Select
            Return False
        End If
        If ltu = 20 Then ' Supervisor de Sistemas - Centro de Computo
            ValidarPrivilegios = False
            ' This level ignores the flag string and allows only the listed menu ids.
            Select Case ubica
                Case 1, 2, 3, 4, 5, 6, 14 ' Validar
                    Return True
                Case Else
                    Return False ' Opciones para el nivel
            End Select
        End If
        '------------------------------------------ Usuarios del Sistema
        ValidarPrivilegios = False
        ' Levels not matched above end here, where only menus 6, 9 and 19 can ever be allowed.
        Select Case ubica
            Case 6 ' Usuario 
                Return True
            Case 9
                If CalcPrivilegios(listp, 0) Then
                    Return True
                End If
            Case 19
                If CalcPrivilegios(listp, 1) Then
                    Return True
                End If
            Case Else
                Return False ' Opciones para el nivel
        End Select
    End Function

End Module
