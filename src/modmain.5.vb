' Helpers for a module that records money movements, fills the payment dialog, keeps numbered
' counters and refreshes debts. Guardar_OtherMoney_Moving appends tab-separated lines to a text
' file per complex and year. PreparaCtrlPagoCobro fills PagoCtrl's labels and fields from its
' arguments and shows it modally. The counter and debt functions share the module-level CoN,
' MyCommand, MyAdapter and MyData: each one connects with ConectaLe, points MyCommand at CoN,
' fills a fresh MyData and closes with CN_Close, so their calls must not overlap.
' ActualizarInmueblesDeuda reads every idinm and stores Get_Deuda_Inmuebles' sum for it in the
' ideuda column.
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Data.Common


Partial Module modmain

#Region "variables"

    'variable para la toma de lista de pagos deudas
#End Region

    ''' <summary>
    ''' Appends one movement to the year's file of the active complex and returns True only when
    ''' the write went through.
    ''' Any failure to open or write gives False, never an exception.
    ''' </summary>
    Friend Function Guardar_OtherMoney_Moving(ByVal tip As String, ByVal moneda As String, ByVal ValorMoneda As Double, ByVal ValorCambio As Double, ByVal Valortotal As Double, ByVal cfecha As String, ByVal concept As String) As Boolean
        'tip=entrada, salida, abono, pago,
        Dim Resp = False
        ' The record opens with "{" and then holds date, type, currency, currency amount, rate,
        ' total and concept, each separated by a tab; the write below adds one more tab and a 0 as
        ' the last field.
        Dim Todo As String = "{" & cfecha & Chr(9) & tip & Chr(9) & moneda & Chr(9) & ValorMoneda & Chr(9) & ValorCambio & Chr(9) & Valortotal & Chr(9) & concept
        ' eformatTime reshapes the incoming date text, and CDate turns the result into a Date so
        ' that its year can be taken for the file name.
        Dim dt = eformatTime(cfecha)
        Dim dtchip As Date = CDate(dt)
        ' The file name joins the complex id and the year, as R_reportes.Inf_EspecialesAll reads it:
        ' complex 1 in 2009 gives "SpDifMoney12009.dat".
        Dim xvariab As String = IdCjtoActual & dtchip.Year
        Dim ruta As String = RutaMain.ToString & EmpFolder & "Servicios\" & "SpDifMoney" & xvariab & ".dat"
        ' FreeFile gives a file number that is not in use at this moment, so this append does not
        ' clash with other files the program has open.
        Dim nfile As Short = FreeFile()  ' obtener un archivo libre 
        Try
            ' Append mode creates the file if it is missing and adds the line after any existing
            ' ones, so earlier movements in the same year stay in place.
            FileOpen(nfile, ruta, OpenMode.Append)
            PrintLine(nfile, (Todo & Chr(9) & 0))
            FileClose(nfile)
            Resp = True
        Catch ex As Exception
            ' The file number is closed on failure as well, so a failed write does not leave it
            ' held open.
            FileClose(nfile)
            Resp = False
        End Try
        ' Both branches give the same value as Resp: True after a completed write and False after
        ' any caught error.
        If Resp Then
            Return (Resp)
        Else
            Return (False)
        End If
    End Function
    ''' <summary>
    ''' Removes every space and keeps the first 10 characters: "12 / 05 / 2011 10:00" becomes
    ''' "12/05/201110:00" and then "12/05/2011".
    ''' </summary>
    Friend Function PrepararFormatoTimeFree(ByVal ntimel As String) As String
        Dim Resp = Replace(ntimel, " ", "")
        Resp = Left(Resp, 10)
        Return Resp
    End Function

    ''' <summary>
    ''' Sets PagoCtrl up for one transaction type and shows it modally, so control returns here only
    ''' after the dialog is closed. Codes 0, 1, 2 and 11 take the LosMediosCobros text, and codes 3,
    ''' 5, 9 and 10 take the LosMediosPagos text. Any other code leaves the type labels as they were
    ''' before.
    ''' </summary>
    Friend Sub PreparaCtrlPagoCobro(ByVal itransaccion As Integer, ByVal iunica As Integer, ByVal iTotalPagar As Double, ByVal ititulo As String,
                                    ByVal intercoding As String, ByVal indoc As String, ByVal ifecha As String, ByVal itpagagado As Double,
                                    ByVal ideudainicial As Double, ByVal itafavor As Double, ByVal itactbuttafavor As Boolean,
                                    ByVal idcustomer As Integer, ByVal IdConjunto As Integer, ByVal Iotros As String)
        ' Only an iunica of 1 gives the single-document caption. The same value is also kept in
        ' txtndoc.Tag further down.
        If iunica = 1 Then
            PagoCtrl.lblambito.Text = "Documento Unico"
        Else
            PagoCtrl.lblambito.Text = "Varios Documentos"
        End If

        If itransaccion = 0 Then
            'Ingreso de dinero.. desde universal
            PagoCtrl.LBLTIPO.Text = "INGRESO"
            PagoCtrl.LBL1.Text = "Total Deuda " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Ingreso " & Mone.ToString
            PagoCtrl.lblpagoperfil.Text = LosMediosCobros.ToString
        ElseIf itransaccion = 1 Then
            'INGRESO DE UNA DEUDA 
            PagoCtrl.LBLTIPO.Text = "INGRESO DEUDA"
            PagoCtrl.LBL1.Text = "Total Deuda " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Ingreso " & Mone.ToString
            PagoCtrl.lblpagoperfil.Text = LosMediosCobros.ToString
        ElseIf itransaccion = 2 Then
            'INGRESO DE UN SALDO DE ABONO DEL PROPIETARIO...
            PagoCtrl.LBLTIPO.Text = "INGRESO SALDO PROPIETARIO"
            PagoCtrl.LBL1.Text = "Saldo Actual " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Ingreso " & Mone.ToString
            PagoCtrl.lblpagoperfil.Text = LosMediosCobros.ToString
        ElseIf itransaccion = 3 Then
            'EGRESO de DINERO.... segun los conf agrob o no... 
            PagoCtrl.LBLTIPO.Text = "EGRESO"
            PagoCtrl.LBL1.Text = "Saldo Actual " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Egreso " & Mone.ToString
            PagoCtrl.lblpagoperfil.Text = LosMediosPagos.ToString
        ElseIf itransaccion = 5 Then
            'EGRESO por concpetos de SP... 
            PagoCtrl.LBLTIPO.Text = "EGRESO POR PAGO GASTO"
            PagoCtrl.LBL1.Text = "Saldo Actual " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total a Pagar " & Mone.ToString
            ' Label3 is set from Iotros only for codes 5 and 9.
            PagoCtrl.Label3.Text = Iotros
            PagoCtrl.lblpagoperfil.Text = LosMediosPagos.ToString
        ElseIf itransaccion = 9 Then
            'PRESTAMO A EMPLEADO ... 
            PagoCtrl.LBLTIPO.Text = "PRESTAMO A EMPLEADO"
            PagoCtrl.LBL1.Text = "Maximo Prestamo " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Prestamo " & Mone.ToString
            PagoCtrl.Label3.Text = Iotros
            PagoCtrl.lblpagoperfil.Text = LosMediosPagos.ToString
        ElseIf itransaccion = 10 Then
            'ABONO A DEUDA EMPLEADO ... 
            PagoCtrl.LBLTIPO.Text = "ABONO A DEUDA EMPLEADO"
            PagoCtrl.LBL1.Text = "Total Deuda " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Pago o Abono " & Mone.ToString
            PagoCtrl.lblpagoperfil.Text = LosMediosPagos.ToString
        ElseIf itransaccion = 11 Then
            PagoCtrl.LBLTIPO.Text = "INGRESO ESPACIOS"
            PagoCtrl.LBL1.Text = "Total Deuda " & Mone.ToString
            PagoCtrl.lbl2.Text = "Total Pago o Abono " & Mone.ToString
            PagoCtrl.lblpagoperfil.Text = LosMediosCobros.ToString
        End If

        PagoCtrl.Text = ititulo
        ' The total to pay is shown with thousands separators and two decimals, so 1234.5 is
        ' displayed as "1,234.50".
        PagoCtrl.lblfinal.Text = Format(iTotalPagar, "#,##0.00")

        PagoCtrl.lblcodigoclass.Text = intercoding
        PagoCtrl.txtndoc.Text = indoc
        PagoCtrl.txtndoc.Tag = iunica
        PagoCtrl.txtfecha.Text = ifecha

        PagoCtrl.txt3.Text = Format(itpagagado, "#,##0.00")
        PagoCtrl.txtdeudainicia.Text = Format(ideudainicial, "#,##0.00")
        PagoCtrl.lblafavor.Text = itafavor
        ' The If below overwrites this value, so the button ends up enabled only when there is a
        ' positive balance in favour and itactbuttafavor is True.
        PagoCtrl.btnsaldo.Enabled = itactbuttafavor

        If itafavor > 0 And itactbuttafavor = True Then
            PagoCtrl.btnsaldo.Enabled = True
            PagoCtrl.lblafavor.Visible = True
            PagoCtrl.lblsaldofav.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Else
            PagoCtrl.btnsaldo.Enabled = False
            PagoCtrl.btnsaldo.Enabled = False
            PagoCtrl.lblafavor.Visible = False
            PagoCtrl.lblsaldofav.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        End If
        PagoCtrl.lbllocalid.Text = idcustomer
        ' lblpagado starts at 0 each time the dialog is prepared.
        PagoCtrl.lblpagado.Text = 0
        PagoCtrl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Maps 1 to 12 to Spanish month names, so 3 gives "Marzo". Any other number gives an empty
    ''' string.
    ''' </summary>
    Friend Function Dev_Mes(ByVal tresse As Integer) As String
        Dim Mes As String = ""
        If tresse = 1 Then
            Mes = "Enero"
        ElseIf tresse = 2 Then
            Mes = "Febrero"
        ElseIf tresse = 3 Then
            Mes = "Marzo"
        ElseIf tresse = 4 Then
            Mes = "Abril"
        ElseIf tresse = 5 Then
            Mes = "Mayo"
        ElseIf tresse = 6 Then
            Mes = "Junio"
        ElseIf tresse = 7 Then
            Mes = "Julio"
        ElseIf tresse = 8 Then
            Mes = "Agosto"
        ElseIf tresse = 9 Then
            Mes = "Septiembre"
        ElseIf tresse = 10 Then
            Mes = "Octubre"
        ElseIf tresse = 11 Then
            Mes = "Noviembre"
        ElseIf tresse = 12 Then
            Mes = "Diciembre"
        Else
            Mes = ""
        End If
        Return Mes
    End Function

    ''' <summary>
    ''' Checks whether a date text is read month-first. CDate parses chip under the current culture.
    ''' The method returns True when the first two characters match the parsed month and characters
    ''' 4 and 5 match the parsed day, as with "03/15/2011" read as March 15.
    ''' </summary>
    Friend Function EF_fechas(ByVal chip As String) As Boolean
        Try
            Dim Febrero As Date = CDate(chip)
            ' VB compares the two-character text with the Integer as numbers, so "03" equals month
            ' 3.
            If Microsoft.VisualBasic.Left(chip, 2) = Febrero.Month And Mid(chip, 4, 2) = Febrero.Day Then
                Try
                    ' Whether this literal converts depends on the current culture. If it does not
                    ' convert, the inner Catch returns False.
                    Febrero = "12/28/2011"
                Catch ex As Exception
                    Return (False)
                End Try
                Return (True)
            Else
                ' This assignment runs before the Return. If the culture cannot read "30/12/2011",
                ' the outer Catch makes this path return True.
                Febrero = "30/12/2011"
                Return (False)
            End If
        Catch ex As Exception
            Dim rev As String
            rev = Mid(chip, 4, 2) & "/" & Left(chip, 2) & "/" & Mid(chip, 7, 4)
            ' Text that CDate cannot parse at all gives True.
            Return True
        End Try
    End Function

#Region "recibos "

    ''' <summary>
    ''' Builds an Impresiones object and returns whatever its RecibodePago produces for the payment
    ''' detail DETPAGO.
    ''' </summary>
    Friend Function RecibosTodos(ByVal DETPAGO As String) As String
        Dim RECPA As New Impresiones
        Return (RECPA.RecibodePago(DETPAGO))
    End Function


#End Region

    ' correlatividades funciones
    Public Function AumentarNumbers(ByVal iSec As Char) As Integer
        ' The value returned here is not used, but the call opens and closes the shared connection
        ' before the update.
        LoadSecuencial_Numbers(iSec)
        Dim sqce1 As String = Nothing
        Dim sqce12 As String = Nothing
        ' Only "a" to "e" are mapped here, to corre1 through corre5.
        If iSec = "a" Then
            sqce1 = "corre1 = corre1 + 1"
            sqce12 = "corre1"
        ElseIf iSec = "b" Then
            sqce1 = "corre2 = corre2 + 1"
            sqce12 = "corre2"
        ElseIf iSec = "c" Then
            sqce1 = "corre3 = corre3 + 1"
            sqce12 = "corre3"
        ElseIf iSec = "d" Then
            sqce1 = "corre4 = corre4 + 1"
            sqce12 = "corre4"
        ElseIf iSec = "e" Then
            sqce1 = "corre5 = corre5 + 1"
            sqce12 = "corre5"
        End If
        ' The counter is raised in the database first and then read back. With corre2 at 4,
        ' passing "b" updates it to 5 and returns 5.
        If CrearVarios("UPDATE correlos SET " + sqce1 + " ;", 0) Then
            If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
                Return 0
            End If
            MyData = New DataTable()
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select " + sqce12 + " FROM correlos;"
            MyAdapter.SelectCommand = MyCommand
            Dim misreg As Integer
            Try
                MyAdapter.Fill(MyData)
                misreg = Val(MyData.Rows(0).Item(sqce12).ToString)
                CN_Close(CoN)
                ' A counter read as 0 after the increment is forced to 1 in the table, so a caller
                ' does not receive 0 in that case.
                If misreg = 0 Then
                    If CrearVarios("UPDATE correlos SET " + sqce12 + "='1';", 1) Then
                        misreg = 1
                    End If
                End If
                Return (misreg)
            Catch ex As Exception
                ' A failed read returns 0. If CrearVarios fails, the function also ends with
                ' Integer's default of 0.
                misreg = 0
                CN_Close(CoN)
                Return (misreg)
            End Try
        Else
            ' error al guardar
        End If
    End Function

    ''' <summary>
    ''' Maps "a" to "p", with "ñ" between "n" and "o", to the columns corre1 through corre17. It
    ''' returns the column's value from the first row of correlos.
    ''' </summary>
    Friend Function LoadSecuencial_Numbers(ByVal iSec As Char) As Integer
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Return 0
        End If
        Dim sqce1 As String = Nothing
        If iSec = "a" Then
            sqce1 = "corre1"
        ElseIf iSec = "b" Then
            sqce1 = "corre2"
        ElseIf iSec = "c" Then
            sqce1 = "corre3"
        ElseIf iSec = "d" Then
            sqce1 = "corre4"
        ElseIf iSec = "e" Then
            sqce1 = "corre5"
        ElseIf iSec = "f" Then
            sqce1 = "corre6"
        ElseIf iSec = "g" Then
            sqce1 = "corre7"
        ElseIf iSec = "h" Then
            sqce1 = "corre8"
        ElseIf iSec = "i" Then
            sqce1 = "corre9"
        ElseIf iSec = "j" Then
            sqce1 = "corre10"
        ElseIf iSec = "k" Then
            sqce1 = "corre11"
        ElseIf iSec = "l" Then
            sqce1 = "corre12"
        ElseIf iSec = "m" Then
            sqce1 = "corre13"
        ElseIf iSec = "n" Then
            sqce1 = "corre14"
        ElseIf iSec = "ñ" Then
            sqce1 = "corre15"
        ElseIf iSec = "o" Then
            sqce1 = "corre16"
        ElseIf iSec = "p" Then
            sqce1 = "corre17"
        End If
        MyData = New DataTable()
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select " + sqce1 + " FROM correlos;"
        ' The result stays 0 when no row comes back, when the connection fails or when a query
        ' error is caught.
        Dim misreg As Integer = 0
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                ' Val turns any non-numeric text into 0.
                misreg = Val(MyData.Rows(0).Item(sqce1).ToString)
                CN_Close(CoN)
                Return (misreg)
            Else
                CN_Close(CoN)
                Return (misreg)
            End If
        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Lowers a counter by one and returns the new value read back from correlos, so corre3 at 7
    ''' with "c" gives 6. Any character outside "a" to "p" returns 0 before any update runs. Unlike
    ''' AumentarNumbers, a result of 0 is returned as it is.
    ''' </summary>
    Public Function DisminuirNumbers(ByVal iSec As Char) As Integer
        LoadSecuencial_Numbers(iSec)
        Dim sqce1C As String
        Dim sqce12C As String
        If iSec = "a" Then
            sqce1C = "corre1 =corre1 - 1"
            sqce12C = "corre1"
        ElseIf iSec = "b" Then
            sqce1C = "corre2 =corre2 - 1"
            sqce12C = "corre2"
        ElseIf iSec = "c" Then
            sqce1C = "corre3 =corre3 - 1"
            sqce12C = "corre3"
        ElseIf iSec = "d" Then
            sqce1C = "corre4 =corre4 - 1"
            sqce12C = "corre4"
        ElseIf iSec = "e" Then
            sqce1C = "corre5 =corre5 - 1"
            sqce12C = "corre5"
        ElseIf iSec = "f" Then
            sqce1C = "corre6 =corre6 - 1"
            sqce12C = "corre6"
        ElseIf iSec = "g" Then
            sqce1C = "corre7 =corre7 - 1"
            sqce12C = "corre7"
        ElseIf iSec = "h" Then
            sqce1C = "corre8 =corre8 - 1"
            sqce12C = "corre8"
        ElseIf iSec = "i" Then
            sqce1C = "corre9 =corre9 - 1"
            sqce12C = "corre9"
        ElseIf iSec = "j" Then
            sqce1C = "corre10 =corre10 - 1"
            sqce12C = "corre10"
        ElseIf iSec = "k" Then
            sqce1C = "corre11 =corre11 - 1"
            sqce12C = "corre11"
        ElseIf iSec = "l" Then
            sqce1C = "corre12 =corre12 - 1"
            sqce12C = "corre12"
        ElseIf iSec = "m" Then
            sqce1C = "corre13 =corre13 - 1"
            sqce12C = "corre13"
        ElseIf iSec = "n" Then
            sqce1C = "corre14 =corre14 - 1"
            sqce12C = "corre14"
        ElseIf iSec = "ñ" Then
            sqce1C = "corre15 =corre15 - 1"
            sqce12C = "corre15"
        ElseIf iSec = "o" Then
            sqce1C = "corre16 =corre16 - 1"
            sqce12C = "corre16"
        ElseIf iSec = "p" Then
            sqce1C = "corre17=corre17 - 1"
            sqce12C = "corre17"
        Else
            Return (0)
        End If
        ' misreg is a String that starts as "0", and it is converted back to Integer when
        ' returned.
        Dim misreg As String = 0
        If CrearVarios("UPDATE correlos SET " + sqce1C + " ;", 0) Then
            If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
                Return (0)
            End If
            MyData = New DataTable()
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select " + sqce12C + " FROM correlos"
            MyAdapter.SelectCommand = MyCommand
            Try
                MyAdapter.Fill(MyData)
                If MyData.Rows.Count > 0 Then
                    misreg = MyData.Rows(0).Item(sqce12C).ToString
                End If
                CN_Close(CoN)
                Return (misreg)
            Catch ex As Exception
                CN_Close(CoN)
                Return (misreg)
            End Try
        Else
            ' error al guardar
        End If
    End Function

    Friend Function ActualizarInmueblesDeuda() As Boolean
        'esta funcion actualiza una tabla que se creo por peticiones de los usuarios
        Dim i As Integer
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = True Then
            Try
                MyData = New DataTable()
                MyCommand.Connection = CoN
                MyCommand.CommandText = "select idinm from inmuebles order by idinm asc;"
                MyAdapter.SelectCommand = MyCommand
                MyAdapter.Fill(MyData)
                ' The array gets one more row than there are ids, because its bounds run from 0 to
                ' Rows.Count.
                Dim mymarr(MyData.Rows.Count, 1) As String
                If MyData.Rows.Count > 0 Then
                    For i = 0 To MyData.Rows.Count - 1 Step 1
                        mymarr(i, 0) = Val(MyData.Rows(i).Item("idinm").ToString)
                    Next
                End If
                CN_Close(CoN)
                Dim cant As Integer = 0
                ' After the filling loop, i equals Rows.Count, so it stays 0 only when there are
                ' no ids. The second loop runs from 0 to UBound - 1, which covers exactly the rows
                ' that were filled.
                If i > 0 Then
                    For i = 0 To UBound(mymarr) - 1 Step 1
                        ' The debt is a Double converted with the current culture. Replacing ","
                        ' with "." keeps the SQL number valid: 1234,5 becomes 1234.5.
                        If CrearVarios("update inmuebles set ideuda=" & Replace(Get_Deuda_Inmuebles(Val(mymarr(i, 0))), ",", ".") & " where idinm=" & Val(mymarr(i, 0)) & ";", 0) Then cant += 1
                    Next
                End If
                Return (True)
            Catch ex As Exception
                CN_Close(CoN)
                Return (False)
            End Try
        Else
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Adds up the unpaid balance of every recibofinal row for frid idmio. The query keeps only
    ''' rows where frtotpagado is below frtotal. For example, rows 100/40 and 50/20 add 60 and 30,
    ''' giving 90.
    ''' </summary>
    Friend Function Get_Deuda_Inmuebles(ByVal idmio As Integer) As Double
        Dim saldo As Double = 0
        Try
            Dim txgg As String = " and frtotpagado < frtotal"
            MyData = New DataTable()
            MyCommand.Connection = CoN
            MyCommand.CommandText = "select frtotal,frtotpagado,ftasa2,ftasa3,fmone from recibofinal where frid=" & Val(idmio) & txgg & ";"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                For i = 0 To MyData.Rows.Count - 1
                    Dim cant1 As Double = ReemplazarDecimales(MyData.Rows(i).Item("frtotal").ToString.ToUpper)
                    Dim cant2 As Double = ReemplazarDecimales(MyData.Rows(i).Item("frtotpagado").ToString.ToUpper)
                    ' Each document's balance goes through My_Formati with decTot before it is
                    ' added to the sum.
                    Dim saldodoc As Double = My_Formati(cant1 - cant2, decTot, 0)
                    saldo += saldodoc
                Next
            End If
            CN_Close(CoN)
            Return (saldo)
        Catch ex As Exception
            CN_Close(CoN)
            ' On an error, the sum built so far is returned instead of 0.
            Return (saldo)
        End Try
    End Function

    ''' <summary>
    ''' Maps category codes 0 to 5, 9 and 91 to their Spanish titles. Any other code gives an empty
    ''' string.
    ''' </summary>
    Friend Function TitulCat(ByVal itl As Integer) As String
        Dim Mes As String = ""
        If itl = 0 Then
            Mes = "Gastos Generales"
        ElseIf itl = 1 Then
            Mes = "Gastos Individuales"
        ElseIf itl = 2 Then
            Mes = "Ingresos Generales"
        ElseIf itl = 3 Then
            Mes = "Ingresos Individuales"
        ElseIf itl = 4 Then
            Mes = "Cuotas Especiales"
        ElseIf itl = 5 Then
            Mes = "Comentarios"
        ElseIf itl = 9 Then
            Mes = "Fondos"
        ElseIf itl = 91 Then
            Mes = "Gastos Administrativos"
        End If
        Return Mes
    End Function

End Module
