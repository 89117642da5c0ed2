Imports ComEspInteinerCmXL5st
Imports MySql.Data.MySqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

Partial Module modmain

    Friend Function PagonListo(ByVal FechaPago As String, ByVal idcojunto As Integer, ByVal IdInmueble As Integer, ByVal IdIProp As Integer, ByVal TipoPago As Integer,
                               ByVal IdRecibo As Integer, ByVal MontoPago As Double, ByVal MontoVacio As Double, ByVal Idpago As Integer,
                               ByVal DatosdelPago As String, ByVal Concepto As String) As Boolean

        ' The two amounts are turned into text and any comma becomes a dot, so a value such as
        ' 1234,5 under a comma-decimal culture reaches MySQL as 1234.5. Single quotes are dropped
        ' from the two text fields before they are cut to 200 and 50 characters. The function
        ' returns whatever CrearVarios reports.
        If CrearVarios("INSERT INTO ipagos(pdate,pidinm,pidprop,pcat,pidrecibo,pmontoa,pmontob,pidpago,pdetalle,pdatos,pidcjto) values('" & MySqlHelper.EscapeString(FechaPago) & "'," & IdInmueble &
                            "," & IdIProp & "," & TipoPago &
                            "," & IdRecibo & "," & Replace(MontoPago, ",", ".") &
                            "," & Replace(MontoVacio, ",", ".") & "," & Idpago &
                            ",'" & MySqlHelper.EscapeString(Left(Replace(DatosdelPago, "'", ""), 200)) &
                            "','" & MySqlHelper.EscapeString(Left(Replace(Concepto, "'", ""), 50)) & "'," & idcojunto & ");", 1) Then Return True Else Return False

    End Function
    ''' <summary>
    ''' Reads MAX of the given column, for example the highest id after an insert. It returns 0 when
    ''' the connection fails, when the query throws, or when the table is empty.
    ''' </summary>
    Friend Function ObtenerUltimoIdCreado(ByVal tabla As String, ByVal campo As String) As Integer

        Dim C2 As String = ""
        C2 = "select max(" & campo & ") as id from " & tabla & ";"

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return 0

        MyData = New System.Data.DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = C2
        MyAdapter.SelectCommand = MyCommand
        Try

            Dim Ret2 As Integer = 0

            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                ' On an empty table MAX still returns one row holding NULL. Its ToString is an
                ' empty string, and Val turns that into 0.
                Ret2 = Val(MyData.Rows(0).Item(0).ToString)
            Else
                Ret2 = 0
            End If

            ' CoN, MyCommand, MyAdapter and MyData are module-wide objects shared by every query
            ' function here. Each function opens the connection, fills MyData and closes the
            ' connection again on both the success path and the error path.
            CN_Close(CoN)

            Return Ret2

        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try

    End Function
    Friend Function EditESpacios(ByVal idespacio As Integer, ByVal estatus As Integer, ByVal efechalquila As String,
                           ByVal efechavence As String, ByVal etipoinq As Integer, ByVal eidinquil As Integer,
                           ByVal enombreinqui As String, ByVal evalorneg As Double, ByVal etiponeg As Integer,
                           ByVal econtratov As Integer, ByVal evigencia As Integer) As Boolean

        ' Single quotes in the tenant name are replaced with an acute accent rather than removed,
        ' and the name is cut to 100 characters. Decimal commas in evalorneg become dots, as in
        ' PagonListo.
        Dim C1 As String = "Update espacios Set " &
                                   "estatus=" & estatus &
                                   ",efechalquila='" & MySqlHelper.EscapeString(efechalquila) & "'" &
                                   ",efechavence='" & MySqlHelper.EscapeString(efechavence) & "'" &
                                   ",etipoinq=" & etipoinq &
                                   ",eidinquil=" & eidinquil &
                                   ",enombreinqui='" & MySqlHelper.EscapeString(Left(Replace(enombreinqui, "'", "´"), 100)) & "'" &
                                    ",evalorneg=" & Replace(evalorneg, ",", ".") &
                                   ",etiponeg=" & etiponeg &
                                   ",econtratov=" & econtratov &
                                   ",evigencia=" & evigencia &
                                   " where eidesp=" & idespacio & ";"

        If CrearVarios(C1, 0) Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Receipt numbers are taken from the contract's acheck counter in planalquila. The counter is
    ''' raised first and then read back, so a counter at 4 becomes 5 and this quota is stored as
    ''' number 5.
    ''' </summary>
    Friend Function CrearReciboCuota(ByVal hcontrato As Integer, ByVal hdata As String, ByVal hmonto As Double, ByVal hpagado As Double, ByVal hdetallepag As String,
                                     ByVal hformapag As Integer, ByVal hfechapag As String, ByVal hconst As Integer, ByVal hmens As Integer, ByVal htasacambio As Double) As Boolean

        Dim hcuota As Integer = 0
        If CrearVarios("UPDATE planalquila set acheck=acheck+1 where acontid=" & hcontrato & ";", 0) Then
            hcuota = ObtenerSecuence("planalquila", "acheck", "acontid=" & hcontrato)
        End If

        ' If the earlier UPDATE failed, hcuota is still 0 and the insert goes ahead with quota
        ' number 0.
        If CrearVarios("insert into hcuotas(hcontrato,hcuota,hdata,hmonto,hpagado,hdetallepag,hformapag,hfechapag,hconst,hmens,htasac) values(" &
                       hcontrato & "," &
                       hcuota & ",'" &
                       MySqlHelper.EscapeString(hdata) & "'," &
                       Replace(hmonto, ",", ".") & "," &
                       Replace(hpagado, ",", ".") & ",'" &
                       MySqlHelper.EscapeString(Left(Replace(hdetallepag, "'", ""), 100)) & "'," &
                       hformapag & ",'" &
                       MySqlHelper.EscapeString(hfechapag) & "'," &
                       hconst & "," &
                       hmens & "," & PrepararMontosDBLparaDB(htasacambio) & ");", 1) Then
            Return True
        Else
            ' Undoes the counter increment when the insert fails, so the next attempt reuses the
            ' same number (5 goes back to 4). The undo is skipped when no number was obtained.
            If hcuota > 0 Then CrearVarios("UPDATE planalquila set acheck=acheck-1 where acontid=" & hcontrato & ";", 0)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns the geto column of the first row matching the WHERE text in comandol. It returns 0
    ''' when no row matches, when the connection fails or when the query throws.
    ''' </summary>
    Friend Function ObtenerSecuence(ByVal tablita As String, ByVal geto As String, ByVal comandol As String) As Integer

        Dim MyHcta As Integer

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            MyData = New System.Data.DataTable
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select " & geto & " FROM " & tablita & " where " & comandol & ";"

            MyAdapter.SelectCommand = MyCommand
            Try
                MyAdapter.Fill(MyData)

                If MyData.Rows.Count > 0 Then MyHcta = Val(MyData.Rows(0).Item(geto).ToString)

                CN_Close(CoN)
                Return MyHcta
            Catch ex As Exception
                MyHcta = 0
                CN_Close(CoN)
                Return MyHcta
            End Try
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Computes the total of a period's receipt for one conjunto. It returns 0 for an empty period,
    ''' a failed connection, a missing mrecibos header, a header whose mstatus is not 2, or an
    ''' error. Exit Function on a Double yields 0.
    ''' </summary>
    Friend Function ObtenerTotalReciboPer(ByVal bfind As String, ByVal lcjto As Integer) As Double

        If bfind = "" Then Exit Function
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function
        Try
            'leemos si el recibo está incluido
            MyData = New System.Data.DataTable
            MyCommand.Connection = CoN

            MyCommand.Parameters.Clear()
            ' Dashes in the period become slashes, so "01-2024" is matched as "01/2024". The same
            ' @peri parameter is reused by the second query below, so the parameter collection
            ' must not be cleared between the two queries.
            MyCommand.Parameters.AddWithValue("@peri", Replace(bfind, "-", "/"))

            Dim SerchInk As String = " where mperi=@peri and mcjto=" & lcjto

            MyCommand.CommandText = "select mstatus,mfondo FROM mrecibos" & SerchInk & ";"

            MyAdapter.SelectCommand = MyCommand

            MyAdapter.Fill(MyData)

            Dim ToReturn As Double = 0

            If MyData.Rows.Count = 0 Then
                CN_Close(CoN) : Exit Function
            End If

            Dim StbyMstatus As Double = Val(MyData.Rows(0).Item("mstatus").ToString)
            If StbyMstatus <> 2 Then
                CN_Close(CoN) : Exit Function
            End If

            Dim StbyFondo As Double = My_Formati(Reemplazardecimales(MyData.Rows(0).Item("mfondo").ToString), decTot, 1)
            CN_Close(CoN)

            'aqui leemos los valores
            MyData = New System.Data.DataTable

            ' Rows come back in a fixed order, sorted by description, then value, then type key.
            Dim Mde As String = " order by rdesc asc, rvalor asc, rtipkey asc"

            MyCommand.CommandText = "select * from recibos where rperi=@peri and rcjto=" & lcjto & Mde & ";"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)

            Dim StarY As Integer
            Dim ValorDato As Double
            Dim TempoValor As String = ""
            Dim Dos(10) As Double
            Dim CountTrues As Integer = 0
            Dim primeros, ultimos, inci As Integer
            Dim ValorActual As Double
            Dim cuantoesporcentaje As Double
            Dim cuantofijo As Double

            If MyData.Rows.Count > 0 Then

                For StarY = 0 To MyData.Rows.Count - 1
                    ValorDato = 0
                    ' A non-numeric rvalor counts as 0 but still goes through the type-key buckets
                    ' below.
                    If IsNumeric(MyData.Rows(StarY).Item("rvalor").ToString.ToUpper) Then
                        ValorDato = My_Formati(Reemplazardecimales(MyData.Rows(StarY).Item("rvalor").ToString.ToUpper), decTot, 0)
                    Else
                        ValorDato = 0
                    End If
                    'buscando el porcentaje o expresión númerica para operar

                    If Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 0 Then

                        Dos(0) += ValorDato

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 1 Then

                        Dos(1) += ValorDato

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 91 Then

                        Dos(8) += ValorDato

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 2 Then

                        Dos(2) += ValorDato

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 3 Then

                        Dos(3) += ValorDato

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 4 Then

                        Dos(4) += ValorDato

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 5 Then

                        Dos(5) += 1

                    ElseIf Val(MyData.Rows(StarY).Item("rtipkey").ToString) = 9 Then

                        Dos(6) += 1

                        ' Each key-9 row is queued as "classkey|ref|value~" so it can be priced
                        ' after Dos(0) is complete. A percentage needs the final base sum.
                        TempoValor &= Val(MyData.Rows(StarY).Item("rclasskey").ToString) & "|" & MyData.Rows(StarY).Item("rref").ToString & "|" & ValorDato & "~"
                        CountTrues += 1

                    End If

                Next StarY

                If Dos(6) > 0 Then

                    'Obteniendo los valores porcentuales y fijos
                    Dim argu() As String = Split(TempoValor, "~")
                    ' The trailing "~" leaves an empty last element after Split, which is why the
                    ' loop stops at UBound - 1.
                    primeros = LBound(argu) : ultimos = UBound(argu) - 1
                    For inci = primeros To ultimos
                        ValorActual = 0
                        Dim hayargus() As Object = Split(argu(inci), "|")

                        ' Class keys 1 and 3 take rref as a percentage of the Dos(0) base. With
                        ' Dos(0) = 1000 and rref = 10 this adds 100. Class keys 2 and 4 add the
                        ' row's own value as a fixed amount, and any other class adds 0.
                        If hayargus(0) = 1 Or hayargus(0) = 3 Then
                            cuantoesporcentaje = 0
                            If IsNumeric(hayargus(1)) Then cuantoesporcentaje = hayargus(1)
                            ValorActual = My_Formati((Dos(0) * cuantoesporcentaje) / 100, decTot, 1)
                        ElseIf hayargus(0) = 2 Or hayargus(0) = 4 Then
                            cuantofijo = 0
                            If IsNumeric(hayargus(2)) Then cuantofijo = hayargus(2)
                            ValorActual = My_Formati(cuantofijo, decTot, 0)
                        End If

                        Dos(7) += ValorActual

                    Next

                End If

                ' The total adds the key-0, key-4, priced key-9 and key-91 sums, then subtracts
                ' the key-2 sum. For example, Dos(0)=1000, Dos(4)=20, Dos(7)=100, Dos(8)=0 and
                ' Dos(2)=50 give 1070.
                ToReturn = My_Formati(Dos(0) + Dos(4) + Dos(7) + Dos(8) - Dos(2), decTot, 1)

            End If
            CN_Close(CoN)
            Return ToReturn

        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Reads one digit flag from a string of settings by its 1-based position. With donde "102" and
    ''' ilo 2 it returns 0. An empty donde yields 1, and a position past the end yields 0 because
    ''' Mid returns "".
    ''' </summary>
    Friend Function DevuelveParametroCobroyPago(ByVal ilo As Integer, ByVal donde As String) As Integer
        Dim ToReturn As String = "1"
        If donde = "" Then Return ToReturn
        ToReturn = Mid(donde, ilo, 1)
        Return Val(ToReturn)
    End Function
    ''' <summary>
    ''' Fills the given combo box, which must be a ComboBox, with one currency label per country in
    ''' the list built by Prod_listados.
    ''' </summary>
    Friend Sub ListarMonedas(ByVal oblo As Object, ByVal Jmone As Integer)
        Dim MyList As New ComboBox
        Dim Mypais As New Prod_listados
        Mypais.Country_list_integred(MyList)

        Dim cmbobt As New ComboBox
        cmbobt = oblo

        cmbobt.Items.Clear()

        Dim I As Integer
        For I = 0 To MyList.Items.Count - 1
            Dim MyPa1 As New Prod_listados
            ' Each country name is mapped to its code, and the code is then used to fetch that
            ' country's data.
            Dim codigo As Integer = MyPa1.Dev_Code_Countries_IntegratedINT(MyList.Items(I).ToString)

            Dim DataCountryIntegred As DataCountryIntegred = Mypais.Dev_Data_Integrated_Countries(codigo)

            Dim txbola As String = DataCountryIntegred.monedaSimboloCortoPaisSTR
            ' By default only the short symbol is shown. A positive Jmone shows the long symbol, a
            ' space, then the short symbol.
            If Jmone > 0 Then txbola = DataCountryIntegred.monedaSimboloLargoPaisSTR & " " & DataCountryIntegred.monedaSimboloCortoPaisSTR
            cmbobt.Items.Add(txbola)
        Next I

    End Sub
    ''' <summary>
    ''' Builds one line of the conjunto's accounts, sorted by bank name, as "bank - account/ bank -
    ''' account/ ". The string is empty when there are no accounts or when an error occurs.
    ''' </summary>
    Friend Function BancosParaDepositar(ByVal conjuntID As Integer) As String

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return ""
        MyData = New System.Data.DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select bid, bcuenta, bbanco, btitular, btipo, btotal, bidcjto from banco where bidcjto=" & conjuntID & " order by bbanco ASC;"
        Try

            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)

            Dim ToReturn As String = ""

            If MyData.Rows.Count > 0 Then
                Dim I As Integer
                For I = 0 To MyData.Rows.Count - 1
                    ToReturn &= MyData.Rows(I).Item("bbanco").ToString & " - " & MyData.Rows(I).Item("bcuenta").ToString & "/ "
                Next I
            End If

            CN_Close(CoN)
            Return ToReturn
        Catch ex As Exception
            CN_Close(CoN)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns "id|rif|NAME|codprop", with dashes removed from the rif and the name in upper case.
    ''' The result is empty for id 0, for an unknown tenant or on error.
    ''' </summary>
    Friend Function Get_DataInquilinos(ByVal bfind As Integer) As String

        If bfind = 0 Then Return ""

        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return ""
        MyData = New System.Data.DataTable
        MyCommand.Connection = CoN

        MyCommand.CommandText = "select iid,inombre,irif,icodprop FROM inquilinos where iid=" & bfind & ";"

        MyAdapter.SelectCommand = MyCommand
        Dim ToReturn As String = ""

        Try
            MyAdapter.Fill(MyData)

            If MyData.Rows.Count > 0 Then
                ToReturn = Val(MyData.Rows(0).Item("iid").ToString) & "|" & Replace(MyData.Rows(0).Item("irif").ToString, "-", "") & "|" &
                           MyData.Rows(0).Item("inombre").ToString.ToUpper & "|" & Val(MyData.Rows(0).Item("icodprop").ToString)
            End If
            CN_Close(CoN)
            Return ToReturn
        Catch ex As Exception
            CN_Close(CoN)
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Writes the payment-protocol lines for one date under Data\Cust, or under Data\Prov when nway
    ''' is 1. No separator is added between the date folder and nfile. Reads from
    ''' PayProtocolDetails_open must use the same nway, nfile and ndate to find the file.
    ''' </summary>
    Friend Function PayProtocolDetails_save(ByVal nway As Short, ByVal ndatas() As Double, ByVal ndetalles() As String, ByVal nfile As String, ByVal ante As String, ByVal ndate As String) As Boolean
        Dim fullfolder As String = RutaMain.ToString & EmpFolder & "Data\Cust\" & ndate
        If nway = 1 Then fullfolder = RutaMain.ToString & EmpFolder & "Data\Prov\" & ndate

        If My.Computer.FileSystem.DirectoryExists(fullfolder) = False Then My.Computer.FileSystem.CreateDirectory(fullfolder)

        Dim fullname As String = fullfolder & nfile & "pinf.pls"

        Try
            Dim nlimit As Integer = UBound(ndatas)
            FileOpen(1, fullname, OpenMode.Output, OpenAccess.Default, OpenShare.Default)

            Dim S As Integer = 0
            ' Writes indices 0 to UBound - 1, so the last element of ndatas is not saved. An array
            ' declared as (11) yields rows 0 through 10, the range the reader rebuilds. ndetalles
            ' needs at least that many elements.
            Do While S <= nlimit - 1
                ' Each line is "index~amount~detail" passed through EncryptStr. The reader must
                ' use UnEncryptStr with the same key text.
                PrintLine(1, EncryptStr("" & S & "~" & ndatas(S) & "~" & ndetalles(S), "1520"))
                S += 1
            Loop

            FileClose(1)
            Return True
        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Guardando lista de productos en Ventas " & ante)
            Return False
        Finally
            FileClose(1)
        End Try

    End Function
    ''' <summary>
    ''' Rebuilds the amounts and titles saved by PayProtocolDetails_save, placing each one in its
    ''' slot by the stored index. A missing index leaves 0 and an empty title.
    ''' </summary>
    Friend Function PayProtocolDetails_open(ByVal nway As Short, ByVal nfile As String, ByVal ante As String, ByVal ndate As String) As String
        Dim fullfolder As String = RutaMain.ToString & EmpFolder & "Data\Cust\" & ndate
        If nway = 1 Then fullfolder = RutaMain.ToString & EmpFolder & "Data\Prov\" & ndate

        If My.Computer.FileSystem.DirectoryExists(fullfolder) = False Then My.Computer.FileSystem.CreateDirectory(fullfolder)

        Dim fullname As String = fullfolder & nfile & "pinf.pls"


        Try
            Dim Myscosto(12) As Double
            Dim Mystit(12) As String

            FileOpen(1, fullname, OpenMode.Input, OpenAccess.Default, OpenShare.Default)

            If Not My.Computer.FileSystem.FileExists(fullname) Then Return False

            Do While Not EOF(1)

                Dim Inputo As String = UnEncryptStr(LineInput(1), "1520")

                Dim Guille() As String = Split(Inputo, "~")
                Dim index As Integer = Val(Guille(0))

                ' The slot arrays hold indices 0 to 12. A stored index above 12 throws, and the
                ' function then returns "".
                Myscosto(index) = Guille(1)
                Mystit(index) = Guille(2)
            Loop

            FileClose(1)

            Dim jaspostring As String = ""

            ' The output string lists eleven amounts, each followed by "}", then "{", then eleven
            ' titles in the same form and a closing "{". Callers split it on "{" first and then on
            ' "}".
            For a = 0 To 10
                jaspostring &= Myscosto(a) & "}"
            Next
            jaspostring &= "{"

            For a = 0 To 10
                jaspostring &= Mystit(a) & "}"
            Next
            jaspostring &= "{"

            Return jaspostring

        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Abriendo lista de protocolos de pagos " & ante)
            Return ""

        Finally
            FileClose(1)
        End Try

    End Function
    ''' <summary>
    ''' Shifts each character code by the matching key character plus 64, wrapping past 255. For
    ''' example, a code of 200 with a key code of 50 gives 314, stored as 58. An empty key returns
    ''' the text unchanged.
    ''' </summary>
    Friend Function EncryptStr(ByVal S As String, ByVal p As String) As String
        Dim C As Integer
        Dim A As Integer
        Dim Y As Integer
        Dim W As Integer
        Dim C2 As String = ""
        If Len(p) > 0 Then

            For C = 1 To Len(S)
                A = Asc(Mid(S, C, 1))
                ' Key positions 1 to Len(p) are used directly. After that the position is (C Mod
                ' Len(p)) + 1, so with a 4-character key, character 5 uses key position 2.
                ' UnEncryptStr repeats this exact mapping, and the two functions must stay in
                ' step.
                If C > Len(p) Then
                    W = Asc(Mid(p, (C Mod Len(p)) + 1, 1))
                Else
                    W = Asc(Mid(p, C, 1))
                End If

                Y = A + W + 64
                If Y > 255 Then
                    Y = Y - 256
                End If
                C2 = C2 + Chr(Y)
            Next C
        Else
            C2 = S
        End If
        EncryptStr = C2
    End Function
    Friend Function UnEncryptStr(ByVal S As String, ByVal p As String) As String
        Dim C As Integer
        Dim A As Integer
        Dim Y As Integer
        Dim W As Integer
        Dim C2 As String = ""
        If Len(p) > 0 Then
            For C = 1 To Len(S)
                Y = Asc(Mid(S, C, 1))
                If C > Len(p) Then
                    W = Asc(Mid(p, (C Mod Len(p)) + 1, 1))
                Else
                    W = Asc(Mid(p, C, 1))
                End If

                ' Reverses EncryptStr's shift: 58 - 50 - 64 = -56, and adding 256 gives back 200.
                ' Only a negative result needs wrapping, because the difference never exceeds 191.
                A = Y - W - 64
                If Math.Sign(A) = -1 Then
                    A = 256 + A
                End If
                C2 = C2 + Chr(A)
            Next C
        Else
            C2 = S
        End If
        UnEncryptStr = C2
    End Function
    ''' <summary>
    ''' Counts how many different characters from the set appear in the text, not how often they
    ''' occur, so "a/b/c" gives 1. A result of 0 means none of them is present.
    ''' </summary>
    Friend Function FindInvalidCharacters(ByVal ncadena As String) As Integer
        Dim NumberINV As Short
        If InStr(1, ncadena, "/") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, "\") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, "*") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, Chr(34)) <> 0 Then NumberINV += 1
        If InStr(1, ncadena, "?") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, "¿") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, ":") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, "<") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, ">") <> 0 Then NumberINV += 1
        If InStr(1, ncadena, "|") <> 0 Then NumberINV += 1
        Return NumberINV
    End Function
End Module
