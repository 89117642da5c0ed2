' Shared helpers for the application's forms and startup: grid row striping, month-end dates, the
' help window, reloading company setup, tab-delimited export of grids, license-mode checks, number
' and country formatting, regional-settings validation, and balance and cheque bookkeeping. The
' balance functions share the module's MyCommand, MyAdapter, MyData and CoN. They read the current
' value, close the connection, then write the new value through CrearVarios. ADD_TransCheque and
' ADD_OtherMoneyReport split a "|" and "*" delimited string and hand each record to a per-record
' saver. PrepararFormatosdePaises fills MoneSimb, IDpais and IVApais, which Devolver_MediosdePago
' later reads for code 8.
Imports System
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.security
Partial Module modmain

    ''' <summary>
    ''' Stripes a grid by rows, with cosa1 first: with 5 rows, rows 0, 2 and 4 get cosa1 and rows 1
    ''' and 3 get white. Any exception is swallowed, so rows already painted keep their colour.
    ''' </summary>
    Friend Sub ColorFilas(ByVal spp As DataGridView, ByVal cosa1 As Color)
        Try
            Dim y As Integer
            Dim enc As Boolean = False
            ' enc flips after every row, so the colour alternates regardless of the column count.
            For y = 0 To spp.Rows.Count - 1
                If Not enc Then
                    Dim x As Integer
                    For x = 0 To spp.ColumnCount - 1
                        spp.Item(x, y).Style.BackColor = cosa1
                    Next
                    enc = True
                Else
                    Dim x As Integer
                    For x = 0 To spp.ColumnCount - 1
                        spp.Item(x, y).Style.BackColor = Color.White
                    Next
                    enc = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds one month, snaps to day 1 of that month, then steps back one day. A day in January
    ''' moves into February, becomes February 1, then January 31. Input that is not a date returns
    ''' the default Date value.
    ''' </summary>
    Friend Function fin_del_Mes(ByVal Fecha As Object) As Date
        If IsDate(Fecha) Then
            fin_del_Mes = DateAdd("m", 1, Fecha)
            fin_del_Mes = DateSerial(Year(fin_del_Mes), Month(fin_del_Mes), 1)
            fin_del_Mes = DateAdd("d", -1, fin_del_Mes)
        End If
    End Function

    ''' <summary>
    ''' With diradress False, dima is a topic name resolved to an .htm file in the Ayuda folder
    ''' under RutaMain, and a missing file only shows a message. With diradress True, dima is
    ''' navigated to as given. Both paths hide the toolbar and show web1 non-modally.
    ''' </summary>
    Friend Sub showhelp1(ByVal dima As String, Optional ByVal diradress As Boolean = False)
        If Not diradress Then
            Dim hat As String = RutaMain.ToString & "Ayuda\" & dima & ".htm"
            If My.Computer.FileSystem.FileExists(hat) Then
                web1.Text = "Ayuda Sistemas DordaBex - Condominios  Vers. " & "1.0.9" & " Tema (" & dima & ")"
                web1.ToolStrip1.Visible = False
                web1.wbro1.Navigate(hat)
                web1.Show()
            Else
                MsgBox("¡No se ha encontrado el Indice de Ayuda!", MsgBoxStyle.Exclamation, "Ayuda Local")
            End If
        Else
            web1.Text = "Sistemas DordaBex - Condominios  Vers. " & "1.0.9"
            web1.ToolStrip1.Visible = False
            web1.wbro1.Navigate(dima)
            web1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when a Data folder sits directly under RutaLocal. It moves Data and Resources into
    ''' the EmpFolder subfolder, overwriting existing files, then copies logo.jpg into Servicios.
    ''' Errors are swallowed, so a partial move is left as is.
    ''' </summary>
    Private Sub VerificarINtegrity()
        If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Data") Then
            Try
                If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Data\") Then My.Computer.FileSystem.MoveDirectory(RutaLocal.ToString & "Data\", RutaLocal.ToString & EmpFolder & "Data\", True)
                If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Resources\") Then My.Computer.FileSystem.MoveDirectory(RutaLocal.ToString & "Resources\", RutaLocal.ToString & EmpFolder & "Resources\", True)
                ' The logo is read from the already-moved Resources folder, so this step must
                ' follow the move above.
                If My.Computer.FileSystem.FileExists(RutaLocal.ToString & EmpFolder & "Resources\logo.jpg") Then My.Computer.FileSystem.CopyFile(RutaLocal.ToString & EmpFolder & "Resources\logo.jpg", RutaLocal.ToString & EmpFolder & "Servicios\logo.jpg", True)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the database version check and setup load must both succeed, or End
    ''' terminates the whole process before anything else runs.
    ''' </summary>
    Friend Sub ReinicioEmpresa()
        If VerificarVerDB() Then
            If CargarSetupValues() Then CONF_LOCAL_open() Else End
        Else
            End
        End If
        ' Only a path ending exactly in "\MySQL\" gets the folder returned by
        ' ApropiateMysqlVersions appended.
        If Right(RutaMysqlS.ToString(), 7) = "\MySQL\" Then RutaMysqlS.Append(ApropiateMysqlVersions(RutaMysqlS.ToString))
        If VerificarPermisosdeRutasyRed() Then DeteneryBloquear(False) Else DeteneryBloquear(True)
        If WhereIam Then MsgBox("¡Conectado Satisfactoriamente con Servidor Remoto!", MsgBoxStyle.Information, ("Servidor: " & Ser_localHost))
        Cobremos()
        UsuarioDiario = Nothing : UserOnline = Nothing
        ' UsuarioWin holds the Windows user name only when NroInstancias is set; otherwise it is
        ' empty.
        If NroInstancias Then UsuarioWin = System.Environment.UserName.ToString Else UsuarioWin = ""
        ElprotoMilaloncito()
        ' Ltrue raises the allowed count from 1 to 6.
        If Ltrue Then MaxConuntosPermitidos = 6 Else MaxConuntosPermitidos = 1
        If LoclAllSystesms Then DeteneryBloquear(True)
    End Sub

    ''' <summary>
    ''' Deletes two fixed files from the company Data folder when present; failures are ignored.
    ''' </summary>
    Friend Sub sayjello()
        Try
            If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Data\isoPf7666.tmp") Then My.Computer.FileSystem.DeleteFile(RutaMain.ToString & EmpFolder & "Data\isoPf7666.tmp")
            If My.Computer.FileSystem.FileExists(RutaMain.ToString & EmpFolder & "Data\mclobiscuit66.dll") Then My.Computer.FileSystem.DeleteFile(RutaMain.ToString & EmpFolder & "Data\mclobiscuit66.dll")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes a tab-delimited text report in this order: company name, Rif, title, header row, one
    ''' line per grid row, then FinalLine. Every field is followed by a tab, so each line ends with
    ''' one. Any error closes file number 1 and returns False.
    ''' </summary>
    Friend Function ExportarReporteS(ByVal subji As Object, ByVal titulos As String, ByVal nfile As String, ByVal FinalLine As String) As Boolean
        ' The cast runs outside the Try, so a non-grid argument throws to the caller instead of
        ' returning False.
        Dim LOsubj As DataGridView = DirectCast(subji, DataGridView)
        Try
            Dim textoGlobal As New StringBuilder
            FileOpen(1, nfile, OpenMode.Output)
            PrintLine(1, NombreEmpresa.ToString)
            PrintLine(1, RifEmpresa.ToString)
            ' PrintLine adds its own line end after this CR LF, so each of these calls yields two
            ' line breaks.
            PrintLine(1, ChrW(13) & ChrW(10))
            PrintLine(1, titulos)
            PrintLine(1, ChrW(13) & ChrW(10))
            textoGlobal.Length = 0
            Dim y, x As Integer
            For x = 0 To LOsubj.Columns.Count - 1
                textoGlobal.Append(LOsubj.Columns.Item(x).HeaderText & ChrW(9))
            Next
            PrintLine(1, textoGlobal.ToString)
            x = 0
            For y = 0 To LOsubj.Rows.Count - 1
                textoGlobal.Length = 0
                For x = 0 To LOsubj.Columns.Count - 1
                    ' A Nothing cell concatenates as an empty string, keeping column positions
                    ' aligned.
                    textoGlobal.Append(LOsubj.Item(x, y).Value & ChrW(9))
                Next
                PrintLine(1, textoGlobal.ToString)
            Next
            PrintLine(1, FinalLine)
            FileClose(1)
            ExportarReporteS = True
        Catch ex As Exception
            FileClose(1)
            ExportarReporteS = False
        End Try
    End Function

    ''' <summary>
    ''' Acts only when a network is available and the host answers a ping within 1000 ms. Then it
    ''' passes the company Rif and False to YesIniciarParamDataD3All. Exceptions are swallowed.
    ''' </summary>
    Friend Sub ElprotoMilaloncito()
        If My.Computer.Network.IsAvailable Then
            Try
                If My.Computer.Network.Ping("licencias.example", 1000) Then
                    Dim keta As New ParamOnlyDordaBex
                    keta.YesIniciarParamDataD3All(RifEmpresa.ToString, False)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Friend Function Legaliza() As Boolean
        Legaliza = False
        ' A licensed install returns True with no message, skipping the LdemoX branch.
        If Ltrue Then Legaliza = True
        If Not Legaliza Then
            ' LdemoX 1 and 2 still allow the function. Any other value shows roperos as a modal
            ' dialog and returns False.
            If LdemoX = 1 Then
                MsgBox("¡Versión Demostrativa del producto por 30 días!", MsgBoxStyle.Exclamation, "Licencia en modo Demostrativo")
                Legaliza = True
            ElseIf LdemoX = 2 Then
                MsgBox("¡Versión GRATUITA del producto PARA USO PERSONAL!", MsgBoxStyle.Exclamation, "Licencia en modo GRATUITA")
                Legaliza = True
            Else
                MsgBox("¡Función No disponible hasta activar el Programa!", MsgBoxStyle.Exclamation, "Licencia en modo Demostrativo")
                roperos.ShowDialog()
                Legaliza = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Only commas become dots: "1500,15" gives "1500.15".
    ''' </summary>
    Friend Function PrepararMontosDBLparaDB(ByVal montolon As String) As String
        PrepararMontosDBLparaDB = Replace(montolon, ",", ".")
    End Function

    Friend Function My_Formati(ByVal elvalor As Double, ByVal enumdec As Short, Optional ByVal ef As Short = 0) As String
        Dim Lstrd As String
        ' The value is rounded to enumdec places, with midpoints going to even. Example, with
        ' enumdec 2: 1234.567 gives "1234.57" when ef is 0, or "1,234.57" with grouping, using the
        ' current culture's separators.
        Dim ka As Double = Math.Round(elvalor, enumdec)
        ' Any nonzero ef selects the grouped pattern.
        If ef = 0 Then
            Lstrd = "0." & StrDup(enumdec, "0")
        Else
            Lstrd = "#,##0." & StrDup(enumdec, "0")
        End If
        My_Formati = Format(ka, Lstrd)
    End Function

    ''' <summary>
    ''' Maps ids 0 to 10 to country names in alphabetical order; any other id gives an empty string.
    ''' </summary>
    Friend Function ListaPaisesbyID(ByVal Midpais As Integer) As String
        If Midpais = 0 Then
            ListaPaisesbyID = "ARGENTINA"
        ElseIf Midpais = 1 Then
            ListaPaisesbyID = "CHILE"
        ElseIf Midpais = 2 Then
            ListaPaisesbyID = "COLOMBIA"
        ElseIf Midpais = 3 Then
            ListaPaisesbyID = "COSTA RICA"
        ElseIf Midpais = 4 Then
            ListaPaisesbyID = "ECUADOR"
        ElseIf Midpais = 5 Then
            ListaPaisesbyID = "ESTADOS UNIDOS"
        ElseIf Midpais = 6 Then
            ListaPaisesbyID = "MEXICO"
        ElseIf Midpais = 7 Then
            ListaPaisesbyID = "PANAMA"
        ElseIf Midpais = 8 Then
            ListaPaisesbyID = "PERU"
        ElseIf Midpais = 9 Then
            ListaPaisesbyID = "REPUBLICA BOLIVARIANA DE VENEZUELA"
        ElseIf Midpais = 10 Then
            ListaPaisesbyID = "REPUBLICA DOMINICANA"
        Else
            ListaPaisesbyID = ""
        End If
    End Function

    ''' <summary>
    ''' The three StringBuilders are emptied before appending, so repeated calls don't concatenate
    ''' old values.
    ''' </summary>
    Friend Sub PrepararFormatosdePaises()
        MoneSimb.Length = 0
        IDpais.Length = 0
        IVApais.Length = 0
        Dim KillX As New Prod_listados
        Dim Kurcacop As DataCountryIntegred = KillX.Dev_Data_Integrated_Countries(CodigoCountryMain)
        MyCodeCountry = Val(Kurcacop.codigoNumPaisSTR)
        MoneSimb.Append(Kurcacop.monedaSimboloCortoPaisSTR)
        IDpais.Append(Kurcacop.nombreIdentificaPaisRifNitSTR)
        IVApais.Append(Kurcacop.nombreIMpuestoSTR)
        Dim Chantaje As Short = 0
        Dim Fechalonga As Date = "01/01/2020"
        ' The first three characters of the fixed date, rendered in the current culture, become
        ' "1*1" only when the culture prints day and month without leading zeros.
        Dim Fechalonga1 As String = Replace(Replace(Left(Fechalonga, 3), "/", "*"), "-", "*")
        Dim Fechalonga2 As String = Replace(Replace(Today.Date, "/", "*"), "-", "*")
        Dim Fechaslong1() As String = Split(Fechalonga2, "*")
        Dim enterror As Short = 0
        ' Today's date must render as exactly 10 characters and, once its separators become "*",
        ' as at least three parts whose first three are numeric. A culture with single-digit day
        ' or month fails the length check.
        Dim Sizeerola As Short = CStr(Today.Date).Length
        If Sizeerola <> 10 Then enterror += 1
        If UBound(Fechaslong1) > 1 Then
            If Not IsNumeric(Fechaslong1(0)) Then enterror += 1
            If Not IsNumeric(Fechaslong1(1)) Then enterror += 1
            If Not IsNumeric(Fechaslong1(2)) Then enterror += 1
        End If
        If Fechalonga1 = "1*1" Or enterror > 0 Then
            Dim lorula As String = "dd/MM/yyyy"
            ' The suggested format defaults to dd/MM/yyyy unless the country record names
            ' MM/dd/yyyy.
            If Kurcacop.fechaIncorrectaFormatSTR = "MM/dd/yyyy" Then lorula = "MM/dd/yyyy"
            MsgBox("¡La configuración Regional del Sistema Operativo es incorrecto, La fecha debe estar en Formato (" & lorula & ")", MsgBoxStyle.Critical, "Configuración Regional de Fecha")
            MsgBox("¡Ingrese en Panel de Control - Region - Opciones adicionales de fecha hora y región... - Cambiar formatos de fecha... - Configuración adicional - Fecha (Escriba el formato " & lorula & ", luego Aplique los cambios)", MsgBoxStyle.Information, "Pasos para cambiar el formato de fecha y hora")
            Chantaje += 1
        End If
        'sub area de decimal
        If Kurcacop.montoValorFormatoIncorrectoSTR = "1500,15" Then
            ' Val always parses a dot, giving 1500.15, and CStr renders it in the current culture.
            ' The result equals "1500,15" only when the culture's decimal separator is a comma.
            If CStr(Val("1500.15")) <> "1500,15" Then
                MsgBox("¡La configuración Regional del programa es inadecuada, el Separador decimal debe ser (,) y el de miles (.)", MsgBoxStyle.Critical, "Configuración Regional (" & NombrePais.ToString & ")")
                Chantaje += 1
            End If


        ElseIf Kurcacop.montoValorFormatoIncorrectoSTR = "1500.15" Then

        End If
        ' Any failed check ends the whole process after the message, so eDec is set only when
        ' every check passes.
        If Chantaje > 0 Then
            MsgBox("¡El programa se cerrará, por favor solucione el problema e inicie el sistema nuevamente!", MsgBoxStyle.Exclamation, "Debe solucionar el conflicto")
            End
        End If
        eDec = Kurcacop.decimalesconPunto
    End Sub

    ''' <summary>
    ''' Adds por_monto to the owner's pcacuerdo when chr1 is "+", and subtracts it for any other
    ''' character. With a stored 100 and por_monto 25, "+" stores 125 and "-" stores 75. With GI 0
    ''' the owner is matched by Rif, with dashes and dots stripped on the database side and dashes
    ''' stripped from the input.
    ''' </summary>
    Friend Function Saldo_Propietarios(ByVal bfind As String, ByVal por_monto As Double, ByVal chr1 As Char, Optional ByVal GI As Short = 0) As Boolean
        If bfind = "" Then Return False
        Dim bclave As String = MySqlHelper.EscapeString(bfind)
        ' A failed connection exits with the default False.
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Function
        MyData = New DataTable
        MyCommand.Connection = CoN
        If GI = 0 Then
            MyCommand.CommandText = "select pcacuerdo FROM propietarios where replace(replace(pcrif,'-',''),'.','') ='" & Replace(bclave, "-", "") & "';"
        Else
            MyCommand.CommandText = "select pcacuerdo FROM propietarios where pcid ='" & bclave & "';"
        End If
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            ' No matching owner closes the connection and returns False without updating.
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Saldo_Propietarios = False
                Exit Function
            End If
            Dim nomed As Double
            ' A non-numeric stored value is treated as 0 before the adjustment.
            If IsNumeric(MyData.Rows(0).Item("pcacuerdo").ToString) Then nomed = Reemplazardecimales(MyData.Rows(0).Item("pcacuerdo").ToString) Else nomed = 0
            CN_Close(CoN)

            If chr1 = "+" Then
                nomed += por_monto
            Else
                nomed -= por_monto
            End If
            Dim bcoxd As String = "replace(replace(pcrif,'-',''),'.','') ='" & Replace(bclave, "-", "") & "';"
            If GI = 1 Then bcoxd = "pcid ='" & bclave & "';"
            ' The culture-formatted number has its comma turned into a dot, so 125,5 is written as
            ' 125.5 in the SQL.
            If CrearVarios("Update propietarios Set pcacuerdo=" & Replace(nomed, ",", ".") & " where " & bcoxd, 0) Then
                Saldo_Propietarios = True
            Else
                Saldo_Propietarios = False
            End If
            Exit Function
        Catch ex As Exception
            CN_Close(CoN)
        Finally
            CN_Close(CoN)
        End Try
    End Function

    ''' <summary>
    ''' Same read-adjust-write sequence as Saldo_Propietarios, applied to ssaldoa in proveedores,
    ''' matched by srif or sproid.
    ''' </summary>
    Friend Function Saldo_Proveedores(ByVal bfind As String, ByVal por_monto As Double, ByVal chr1 As Char, Optional ByVal GI As Short = 0) As Boolean
        If bfind = "" Then Return False
        Dim bclave As String = MySqlHelper.EscapeString(bfind)
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Function
        MyData = New DataTable
        MyCommand.Connection = CoN
        If GI = 0 Then
            MyCommand.CommandText = "select ssaldoa FROM proveedores where replace(replace(srif,'-',''),'.','') ='" & Replace(bclave, "-", "") & "';"
        Else
            MyCommand.CommandText = "select ssaldoa FROM proveedores where sproid ='" & bclave & "';"
        End If
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Saldo_Proveedores = False
                Exit Function
            End If
            Dim nomed As Double
            ' A non-numeric ssaldoa is treated as 0.
            If IsNumeric(MyData.Rows(0).Item("ssaldoa").ToString) Then nomed = Reemplazardecimales(MyData.Rows(0).Item("ssaldoa").ToString) Else nomed = 0
            CN_Close(CoN)
            If chr1 = "+" Then
                nomed += por_monto
            Else
                nomed -= por_monto
            End If
            Dim bcoxd As String = "replace(replace(srif,'-',''),'.','') ='" & Replace(bclave, "-", "") & "';"
            If GI = 1 Then bcoxd = "sproid ='" & bclave & "';"
            If CrearVarios("Update proveedores Set ssaldoa = " & Replace(nomed, ",", ".") & " where " & bcoxd, 0) Then
                Saldo_Proveedores = True
            Else
                Saldo_Proveedores = False
            End If
            Exit Function
        Catch ex As Exception
            CN_Close(CoN)
        Finally
            CN_Close(CoN)
        End Try
    End Function

    ''' <summary>
    ''' Maps payment codes 1 to 14 to labels; any other code gives "Ningun Pago".
    ''' </summary>
    Friend Function Devolver_MediosdePago(ByVal lin As Short) As String
        If lin = 1 Then
            Devolver_MediosdePago = "Efectivo"
        ElseIf lin = 2 Then
            Devolver_MediosdePago = "Debito"
        ElseIf lin = 3 Then
            Devolver_MediosdePago = "Visa"
        ElseIf lin = 4 Then
            Devolver_MediosdePago = "Cheque"
        ElseIf lin = 5 Then
            Devolver_MediosdePago = "Otros Pagos"
        ElseIf lin = 6 Then
            Devolver_MediosdePago = "Saldo a Favor"
        ElseIf lin = 7 Then
            Devolver_MediosdePago = "Credito"
        ElseIf lin = 8 Then
            ' Code 8 appends the country's tax name, which PrepararFormatosdePaises must load
            ' first.
            Devolver_MediosdePago = "Retencion " & IVApais.ToString
        ElseIf lin = 9 Then
            Devolver_MediosdePago = "Retencion ISLR"
        ElseIf lin = 10 Then
            Devolver_MediosdePago = "Ticekts/Cup"
        ElseIf lin = 11 Then
            Devolver_MediosdePago = "Pago Multiple"
        ElseIf lin = 12 Then
            Devolver_MediosdePago = "Pago Especial"
        ElseIf lin = 13 Then
            Devolver_MediosdePago = "Master Card"
        ElseIf lin = 14 Then
            Devolver_MediosdePago = "American Express"
        Else
            Devolver_MediosdePago = "Ningun Pago"
        End If
    End Function


    ''' <summary>
    ''' Idetbanco holds records ending in "|", each made of number*bank*amount. For example,
    ''' "1*X*50|2*Y*20|" gives two records; the empty piece after the final "|" is skipped by
    ''' stopping at UBound - 1. The call returns True only when successes outnumber failures, so one
    ''' success and one failure gives False. Input of 5 characters or fewer returns False.
    ''' </summary>
    Friend Function ADD_TransCheque(ByVal Idetbanco As String, ByVal Tip As Short, ByVal Describelo As String, ByVal PedidoN As Integer, ByVal Edatel As String) As Boolean
        If Idetbanco.Length <= 5 Then Exit Function
        Try
            If Idetbanco = "" Then Exit Function
            Dim bka() As String = Split(Idetbanco, "|")
            Dim i As Integer
            Dim si As Integer
            Dim no As Integer
            For i = LBound(bka) To UBound(bka) - 1
                Dim ca() As String = Split(bka(i), "*")
                ' A record with fewer than three fields, or a non-numeric amount, throws. The
                ' whole call then returns False, even though earlier records were already written.
                If Guardar_Cheques_Moving(ca(0), ca(1), CDbl(ca(2)), Tip, Edatel, PedidoN, Describelo) Then
                    si += 1
                Else
                    no += 1
                End If
            Next
            If si > no Then
                ADD_TransCheque = True
            Else
                ADD_TransCheque = False
            End If
        Catch ex As Exception
            ADD_TransCheque = False
        End Try
    End Function

    ''' <summary>
    ''' Appends one tab-separated line to a monthly file in the company's Servicios folder. The file
    ''' key is the zero-padded month, a dash and the year, so month 3 gives "CHK03-" followed by the
    ''' year. An empty number returns False without writing.
    ''' </summary>
    Friend Function Guardar_Cheques_Moving(ByVal nro As String, ByVal bancona As String, ByVal valorToTal As Double, ByVal simboly As Short, ByVal cfecha As String, ByVal ref As Integer, ByVal concept As String) As Boolean
        If nro = "" Then Return False
        Dim fecha1 As Date = eformatTime(cfecha)
        Dim key As String = Format(Val(fecha1.Month), "00") & "-" & fecha1.Year
        Dim oka As String = RutaMain.ToString & EmpFolder & "Servicios\CHK" & key & ".cqs"
        ' FreeFile picks an unused file number, so this doesn't collide with numbers already open.
        Dim fi1 As Short = FreeFile()
        Try
            FileOpen(fi1, oka, OpenMode.Append)
            PrintLine(fi1, cfecha & ChrW(9) & simboly & ChrW(9) & nro & ChrW(9) & bancona & ChrW(9) & valorToTal & ChrW(9) & ref & ChrW(9) & concept)
            FileClose(fi1)
            Guardar_Cheques_Moving = True
            Exit Function
        Catch ex As Exception
            FileClose(fi1)
            Guardar_Cheques_Moving = False
            Exit Function
        Finally
            FileClose(fi1)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same "|"-terminated record format as ADD_TransCheque, with four "*" fields: a name
    ''' and three amounts. Every record is dated from Main.lblfecaja.Text. It returns True only when
    ''' successes outnumber failures, and input of 5 characters or fewer returns False.
    ''' </summary>
    Friend Function ADD_OtherMoneyReport(ByVal detalle As String, ByVal tip As String, ByVal elmonto As Double, ByVal describelo As String) As Boolean
        Dim bmal As Integer = 0
        Dim bal As Integer = 0
        If detalle.Length <= 5 Then Exit Function
        Try
            Dim bka() As String = Split(detalle, "|")
            Dim i As Integer
            For i = LBound(bka) To UBound(bka) - 1
                Dim ca() As String = Split(bka(i), "*")
                If Guardar_OtherMoney_Moving(tip, ca(0), CDbl(ca(1)), CDbl(ca(2)), CDbl(ca(3)), Main.lblfecaja.Text, describelo) Then
                    bal += 1
                Else
                    bmal += 1
                End If
            Next
        Catch ex As Exception
            ADD_OtherMoneyReport = False
            Exit Function
        End Try
        If bal > bmal Then
            ADD_OtherMoneyReport = True
        Else
            ADD_OtherMoneyReport = False
        End If
    End Function
End Module
