' Shared helpers for the rest of the program. Currency helpers map the global names Mone, Mone1
' and Mone2 to the ids 0, 1 and 2 and to the rates Vmone1 and Vmone2. Price helpers multiply or
' divide by a rate. Bank posting updates the banco balance, then appends a line to a monthly .ban
' text file. Get_DatosPropietario and Get_DatosInmueble use the shared CoN, MyCommand, MyAdapter
' and MyData, so ConectaLe must succeed before each query and CN_Close runs after it. The
' remaining helpers handle login, text cleanup, folder creation, file appends and date formatting.
Imports System.Data.OleDb
Imports System.Data
Imports System.Text
Imports System.Drawing.Printing
Imports System.IO
Imports ComEspInteinerCmXL5st
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Module modmain
    ''' <summary>
    ''' Fills a ComboBox passed as Object with Mone, Mone1 and Mone2 in that order, skipping empty
    ''' names. List position therefore matches DevMonedaID only when no earlier name is empty: with
    ''' Mone1 empty, Mone2 sits at index 1 but has id 2.
    ''' </summary>
    Friend Sub Dev_Moneda_ListAdd(oblo As Object)
        Dim cboMoneda As New ComboBox
        cboMoneda = oblo
        cboMoneda.Items.Clear()
        Dim aindex As Integer = 0
        cboMoneda.Items.Clear()
        If Mone.ToString <> "" Then
            cboMoneda.Items.Add(DevMonedaSTR(0))
        End If
        If Mone1.ToString <> "" Then
            cboMoneda.Items.Add(DevMonedaSTR(1))
        End If
        If Mone2.ToString <> "" Then
            cboMoneda.Items.Add(DevMonedaSTR(2))
        End If
    End Sub

    ''' <summary>
    ''' Ids 1 and 2 give Mone1 and Mone2, and 999 gives the marker "NO". Any other id, including 0,
    ''' gives the base Mone.
    ''' </summary>
    Friend Function DevMonedaSTR(ilo As Integer) As String
        If ilo = 1 Then
            Return Mone1.ToString
        ElseIf ilo = 2 Then
            Return Mone2.ToString
        ElseIf ilo = 999 Then
            Return "NO"
        Else
            Return Mone.ToString
        End If
    End Function

    ''' <summary>
    ''' Inverse of DevMonedaSTR: Mone1 gives 1, Mone2 gives 2 and "NO" gives 999. Every other
    ''' string, the base name included, gives 0. Mone1 is tested first, so it wins if two names are
    ''' equal.
    ''' </summary>
    Friend Function DevMonedaID(ilo As String) As Integer
        If ilo = Mone1.ToString Then
            Return 1
        ElseIf ilo = Mone2.ToString Then
            Return 2
        ElseIf ilo = "NO" Then
            Return 999
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Gives the rate held for Mone1 or Mone2. The base currency and unknown names give 0.
    ''' </summary>
    Public Function DevMonedaValorcambioDBL(alom As String) As Double
        Dim retor As Double = 0
        If alom = Mone1.ToString Then
            retor = Vmone1
        ElseIf alom = Mone2.ToString Then
            retor = Vmone2
        Else
            retor = 0
        End If
        Return retor
    End Function


    ''' <summary>
    ''' Writes tasa1 to hvmone2 and tasa2 to hvmone3 in the fijos row selected by hdecov=10.
    ''' ReCargarTasasdeCambio is called only when CrearVarios reports success, and the result is
    ''' True only in that case.
    ''' </summary>
    Friend Function DefinirTasaCambioMoneda(tasa1 As Double, tasa2 As Double) As Boolean

        If CrearVarios("UPDATE fijos SET hvmone2=" &
                       PrepararMontosDBLparaDB(tasa1) & ",hvmone3=" &
                       PrepararMontosDBLparaDB(tasa2) &
                       " where hdecov=10", 0) Then

            ReCargarTasasdeCambio()
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Percent change of aMonto over basecAL. Format gives text with two decimals, which is
    ''' converted back to Double. Example: base 80 and amount 100 give 20 / 80 * 100 = 25. A zero or
    ''' negative value on either side gives 0.
    ''' </summary>
    Friend Function DevPorcent(ByVal basecAL As Double, ByVal aMonto As Double) As Double
        If basecAL > 0 And aMonto > 0 Then
            Dim lasUU = (aMonto - basecAL)
            Dim Rtono As Double = Format(lasUU / basecAL * 100, "00.00")
            Return Rtono
        Else
            Return 0
        End If
    End Function


    ''' <summary>
    ''' Converts a price by multiplying by the rate, for example 10 * 36.5 = 365, then passes it
    ''' through My_Formati with decTot. If PvpEnOtraMOneda is off or the rate is not positive, the
    ''' price comes back unchanged.
    ''' </summary>
    Friend Function PriceInDifMoneyUPS(elprecio As Double, VTASA As Double) As Double
        If PvpEnOtraMOneda = False Then
            Return elprecio
        End If


        If VTASA > 0 Then
            Dim bico As Double
            bico = elprecio * VTASA
            Return My_Formati(bico, decTot, 0)
        Else
            Return elprecio
        End If
    End Function

    ''' <summary>
    ''' Reverse of PriceInDifMoneyUPS: divides by the rate, so 365 / 36.5 = 10. The same guards
    ''' return the price unchanged.
    ''' </summary>
    Friend Function PriceInDifMoneyDownS(elprecio As Double, VTASA As Double) As Double

        If PvpEnOtraMOneda = False Then
            Return elprecio
        End If


        If VTASA > 0 Then
            Dim bico As Double
            bico = elprecio / VTASA
            Return My_Formati(bico, decTot, 0)
        Else
            Return elprecio
        End If
    End Function


    ''' <summary>
    ''' Compares the names of open forms without regard to case, so "frmventas" matches a form named
    ''' FrmVentas. Any exception while walking OpenForms gives False.
    ''' </summary>
    Friend Function FormIsOpenYet(ByVal iname As String) As Boolean
        Try
            Dim fCont As Integer
            Dim displaycont As Integer = 0
            For fCont = 0 To My.Application.OpenForms.Count - 1
                If My.Application.OpenForms.Item(fCont).Name.ToUpper = iname.ToUpper Then
                    displaycont = displaycont + 1
                End If
            Next
            If displaycont > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Divides the amount by the rate, for example 500 / 25 = 20. A zero amount, or a rate of zero
    ''' or below, returns the amount as given.
    ''' </summary>
    Public Function MonedaCamb(MontoACambiar As Double, LTasadeCambio As Double) As Double
        If MontoACambiar = 0 Then
            Return MontoACambiar
        End If
        Try
            If LTasadeCambio > 0 Then
                Dim Monto As Double = MontoACambiar / LTasadeCambio
                Return Monto
            Else
                Return MontoACambiar
            End If
        Catch ex As Exception
            Return MontoACambiar
        End Try
    End Function

    ''' <summary>
    ''' quinfue is the banco bid. mas is placed in the SQL right after btotal, so it must be an
    ''' arithmetic operator. The amount's commas become dots so the number is valid SQL. A quinfue
    ''' of 0 is rejected before anything is written.
    ''' </summary>
    Friend Function Guardar_Bancos_Moving(ByVal quinfue As Integer,
                                          ByVal mas As String,
                                          ByVal valorToTal As Double,
                                          ByVal cfecha As String,
                                          ByVal ref As String,
                                          ByVal concept As String,
                                          ByVal NoModifibanco As Boolean,
                                          ByVal origen As String) As Boolean

        Dim igualOmenos As String

        If Val(quinfue) = 0 Then
            Return False
        End If

        ' When NoModifibanco is True the stored balance is left alone, but the movement line is
        ' still written to the file.
        If NoModifibanco = False Then

            If Not CrearVarios("UPDATE banco SET btotal = btotal " &
              mas & " " & Replace(CStr(valorToTal), ",", ".") &
              " where bid ='" & Val(quinfue) & "';", 0) Then
                Return False
            End If
        End If
        ' Tab-separated record starting with "{": date, concept, reference, amount, operator, 0
        ' and origin. A trailing tab and 0 are added when the line is printed.
        igualOmenos = "{" & cfecha & vbTab & concept & vbTab & ref & vbTab & valorToTal & vbTab & mas & vbTab & 0 & vbTab & origen
        Dim Fechamax As Date = eformatTime(cfecha)
        ' The file name is the bank id, then the first three letters of Dev_Mes for the month in
        ' upper case, then "-" and the year, with a .ban extension. Each bank therefore gets one
        ' file per month under EmpFolder\Servicios.
        Dim nombreDelmes As String = Left(Dev_Mes(Fechamax.Month), 3).ToUpper & "-" & Fechamax.Year
        Dim rutaLee As String = RutaMain.ToString & EmpFolder & "Servicios\" & quinfue & nombreDelmes & ".ban"
        ' FreeFile picks a file number that is not in use. The Finally block closes it on both the
        ' success and the error path.
        Dim nArchBanco As Short = FreeFile()
        Try
            FileOpen(nArchBanco, rutaLee, OpenMode.Append)
            PrintLine(nArchBanco, igualOmenos & vbTab & 0)
            FileClose(nArchBanco)
            Return True
        Catch ex As Exception
            FileClose(nArchBanco)
            Return False
        Finally
            FileClose(nArchBanco)
        End Try
    End Function


    ''' <summary>
    ''' idetbanco holds records separated by "|", with fields separated by "*": field 2 is the bank
    ''' id, 7 the amount, 0 the date and 1 the reference. Every record is posted with the same tip
    ''' operator and description.
    ''' </summary>
    Friend Function Add_TransBanking(ByVal idetbanco As String,
                                     ByVal tip As String,
                                     ByVal describelo As String) As Boolean

        ' Input of five characters or fewer falls through to Return Nothing, which a Boolean
        ' function returns as False.
        If idetbanco.Length > 5 Then
            Try
                Dim nflex() As String = Split(idetbanco, "|")
                Dim igual As Integer = 0
                Dim i As Integer
                ' The loop stops one before UBound, so the piece after the last "|" is never
                ' posted; input is expected to end with "|".
                For i = LBound(nflex) To UBound(nflex) - 1
                    Dim serv() As String = Split(nflex(i), "*")
                    ' NoModifibanco is passed as 0 (False), so each record also updates the banco
                    ' balance.
                    If Guardar_Bancos_Moving(Val(serv(2)), tip, serv(7), serv(0), serv(1), describelo, 0, "") = True Then
                        igual = igual + 1
                    Else
                        igual = igual - 1
                    End If
                Next
                ' Each success adds 1 and each failure subtracts 1, so True needs more successes
                ' than failures. Two good records and one bad give 1, which is True; one of each
                ' gives 0, which is False.
                If igual > 0 Then
                    Return True
                End If

                Return False
            Catch ex As Exception
                Return False
            End Try

        Else

        End If

        Return Nothing
    End Function


    ''' <summary>
    ''' Builds the exchange-rate note for a total. If the document currency is not the base, the
    ''' total is shown in Mone. If it is the base, the total is divided by the rate through
    ''' MonedaCamb and shown in Mone1. Example: a total of 1000 at rate 40 shows 25.
    ''' </summary>
    Friend Function ColetillaTasaCambio(NmontoTotal As Double, Lamoneda As String, LaTasita As Double) As String
        Dim texto As String
        If Lamoneda <> Mone.ToString Then
            texto = "Total en " & Mone.ToString & " " & My_Formati(NmontoTotal, decTot, 1) & ", Calculado en Base a " & Mone.ToString & " " & My_Formati(LaTasita, decTot, 1) & " Por " & Lamoneda
        Else
            texto = "Total en " & Mone1.ToString & " " & My_Formati(MonedaCamb(NmontoTotal, LaTasita), decTot, 1) & ", Calculado en Base a " & Mone.ToString & " " & My_Formati(LaTasita, decTot, 1) & " Por " & Mone1.ToString
        End If
        Return texto
    End Function

    ''' <summary>
    ''' Returns "id|NAME|rif without dashes|pcacuerdo formatted". It returns "" for id 0, a failed
    ''' connection, an exception or no matching row.
    ''' </summary>
    Friend Function Get_DatosPropietario(ByVal bfind As Integer) As String
        If bfind = 0 Then
            Return ""
        End If


        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then

            Return ""

        End If
        ' The module-wide MyData, MyCommand and MyAdapter are reused, so a new DataTable is needed
        ' before each fill.
        MyData = New DataTable()
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select pcid,pcnombre,pcrif,pcacuerdo FROM propietarios" &
  " where pcid=" & bfind & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            Dim Retorno As String = ""

            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                Retorno = Val(MyData.Rows(0)("pcid").ToString) & "|" & MyData.Rows(0)("pcnombre").ToString.ToUpper & "|" & Replace(MyData.Rows(0)("pcrif").ToString, "-", "") & "|" & My_Formati(Reemplazardecimales(MyData.Rows(0)("pcacuerdo").ToString), decTot, 1)
            End If

            CN_Close(CoN)
            Return Retorno

        Catch ex As Exception
            CN_Close(CoN)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Returns "idinm|identificador|NAME|iotros" for the first row with that id. It returns "" for
    ''' id 0, a failed connection, an exception or no matching row.
    ''' </summary>
    Friend Function Get_DatosInmueble(ByVal bfind As Integer) As String
        If bfind = 0 Then
            Return ""
        End If
        ' bfind is converted to text, stripped of dots and dashes, and converted back to Integer
        ' before Val builds the condition.
        bfind = Replace(Trim(bfind), ".", "")
        bfind = Replace(bfind, "-", "")

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then

            Return ""

        End If
        MyData = New DataTable()
        MyCommand.Connection = CoN
        Dim condi As String = " where idinm=" & Val(bfind)
        MyCommand.CommandText = "select * FROM Inmuebles" &
       condi & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            Dim Retorno As String = ""
            If MyData.Rows.Count > 0 Then
                Retorno = Val(MyData.Rows(0)("idinm").ToString) & "|" & MyData.Rows(0)("identificador").ToString & "|" & MyData.Rows(0)("inombreinm").ToString.ToUpper & "|" & MyData.Rows(0)("iotros").ToString

            End If

            CN_Close(CoN)
            Return Retorno

        Catch ex As Exception
            CN_Close(CoN)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Looks for the MySQL 8.0 bin folder first, then the 5.6 one, and returns the first path that
    ''' exists, or "". Nrut must end with a backslash because none is added.
    ''' </summary>
    Friend Function ApropiateMysqlVersions(Nrut As String) As String
        Dim segundapRut As String = "MySql Server 8.0\bin\"
        Dim nrutal As String = Nrut & segundapRut
        If My.Computer.FileSystem.DirectoryExists(nrutal) = True Then
            Return nrutal
        Else
            segundapRut = "MySql Server 5.6\bin\"
            nrutal = Nrut & segundapRut
            If My.Computer.FileSystem.DirectoryExists(nrutal) = True Then
                Return nrutal
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Upper-casing first means only capital accented letters need mapping. It also removes quotes
    ''' and the characters \ / : * ? " &lt; &gt; |, which Windows does not allow in file names.
    ''' </summary>
    Friend Function ReemP(ByVal CaracterStr As String) As String
        CaracterStr = UCase(CaracterStr)
        Dim cadena As String = Replace(CaracterStr, "Ñ", "N")
        cadena = Replace(cadena, "Û", "U")
        cadena = Replace(cadena, "Á", "A")
        cadena = Replace(cadena, "É", "E")
        cadena = Replace(cadena, "Í", "I")
        cadena = Replace(cadena, "Ó", "O")
        cadena = Replace(cadena, "Ú", "U")
        cadena = Replace(cadena, "´", "")
        cadena = Replace(cadena, "ª", ".")
        cadena = Replace(cadena, "º", ".")
        cadena = Replace(cadena, "¬", "")
        cadena = Replace(cadena, "'", "")
        cadena = Replace(cadena, """", "")
        cadena = Replace(cadena, "*", "")
        cadena = Replace(cadena, "¡", "")
        cadena = Replace(cadena, "!", "")
        cadena = Replace(cadena, "¿", "")
        cadena = Replace(cadena, "?", "")
        cadena = Replace(cadena, "°", "")
        cadena = Replace(cadena, "/", "")
        cadena = Replace(cadena, "\", "")
        cadena = Replace(cadena, ":", "")
        cadena = Replace(cadena, "|", "")
        cadena = Replace(cadena, "<", "")
        cadena = Replace(cadena, ">", "")
        Return cadena
    End Function

    ''' <summary>
    ''' The root, Data and Servicios folders are always created. CreateDirectory also creates
    ''' missing parents and does nothing if the folder exists.
    ''' </summary>
    Friend Function MakeFoldersVersion(ByVal Nrutal As String) As Boolean
        Const maxis As String = "6"
        My.Computer.FileSystem.CreateDirectory(Nrutal)
        My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data")
        My.Computer.FileSystem.CreateDirectory(Nrutal & "\Servicios")
        ' maxis is compared as a number, so with the constant "6" only the branch that adds
        ' Resources runs.
        If maxis = 0 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        ElseIf maxis = 1 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\Fotos")
        ElseIf maxis = 2 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Engines")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Serv")
        ElseIf maxis = 3 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust\Icount")
        ElseIf maxis = 4 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Resources")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\Imports")
        ElseIf maxis = 5 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        ElseIf maxis = 6 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Resources")
        ElseIf maxis = 7 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust\Icount")
        ElseIf maxis = 8 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        ElseIf maxis = 9 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        End If
        ' Waits two seconds before checking that the root folder now exists.
        Threading.Thread.Sleep(2000)
        If My.Computer.FileSystem.DirectoryExists(Nrutal) Then
            Return True
        Else
            Return False
        End If
    End Function



    Friend Function IngresoSafeKeyPass(suer As String, ekey As String) As Boolean
        LimpiarINjection(suer)
        ' An empty user or key is rejected before any connection is opened.
        If suer = "" Or ekey = "" Then
            Return False
        End If
        Dim Envio As New Correo

        Dim ConexionsBuilder As New MySqlConnectionStringBuilder()
        With ConexionsBuilder
            .Server = Ser_localHost
            .Database = DBGlobal
            .UserID = UserD3xDRoot
            .Password = PassD3xDRoot
            .ConnectionTimeout = 240
        End With
        Dim isConected As Boolean = False
        Try
            Using conexio As New MySqlConnection(ConexionsBuilder.ToString)
                conexio.Open()

                Dim myquery As String = "select permisos, logsg from usuarios where user=@suer and password=SHA2(@ekey, 256)"
                Dim mycommand As New MySqlCommand(myquery, conexio)
                mycommand.Parameters.AddWithValue("@suer", suer)
                mycommand.Parameters.AddWithValue("@ekey", ekey)
                Using Reserver As MySqlDataReader = mycommand.ExecuteReader
                    Do While Reserver.Read
                        ' For each matching row, Quien_Es becomes logsg followed by the lowercased
                        ' permisos, and the user is stored in lower case.
                        Quien_Es = Reserver.GetInt32("logsg") & LCase(Reserver.GetString("permisos"))
                        UsuarioDiario = suer.ToLower
                        isConected = True
                    Loop
                    conexio.Close()
                End Using
            End Using

        Catch ex As Exception
        End Try
        ' True only if at least one row was read. A connection or query error is swallowed and
        ' gives False.
        Return isConected
    End Function


    Friend Function LimpiarINjection(Ndato As String) As String
        Dim cadena As String = Replace(Ndato, "'", "")
        cadena = Replace(cadena, "=", "")
        cadena = Replace(cadena, "", "")
        cadena = Replace(cadena, "--", "")
        cadena = Replace(cadena, "SELECT", "")
        cadena = Replace(cadena, "DELETE", "")
        cadena = Replace(cadena, "DROP", "")
        cadena = Replace(cadena, "/*", "")
        cadena = Replace(cadena, "#", "")
        Return cadena
    End Function

    ''' <summary>
    ''' Appends one line to ArchivoName, creating the file if needed, using file number 1. An empty
    ''' name or any I/O error gives False.
    ''' </summary>
    Friend Function GuardarCualquierDato_Append(ArchivoName As String, XCosaTosave As String) As Boolean
        If ArchivoName = "" Then
            Return False
        End If
        Try
            FileOpen(1, ArchivoName, OpenMode.Append)
            PrintLine(1, XCosaTosave)
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' The text is converted to Date using the current culture, then written as year-MM-DD, for
    ''' example day 5 of month 3 becomes year-03-05. Text that cannot be parsed is returned as
    ''' given.
    ''' </summary>
    Friend Function FechaFormatedYMD(nfecha As String) As String
        Try
            Dim fechaOut As Date = nfecha
            Dim retorn As String = fechaOut.Year & "-" & Format(fechaOut.Month, "00") & "-" & Format(fechaOut.Day, "00")
            Return retorn
        Catch ex As Exception
            Return nfecha
        End Try
    End Function

End Module
