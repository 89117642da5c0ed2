' Fills the shared report grid ReportesAll.db1 and its summary labels for four reports: payments
' read from the ipagos table, security log lines, cheque records, and currency operations read
' from tab-separated files under RutaMain & EmpFolder & "Servicios\". Each loader clears the
' totals, rebuilds the grid columns, keeps the rows whose date matches a period option ("HOY",
' "MES", "AÑO ACTUAL", "POR RANGO" and so on) and then writes totals through PrinTotales. The
' payment report runs in two passes: CargarPagos loads rows with hidden property and owner ids,
' then CargarPagos_Suma reads those ids to fill the visible name columns and sum amounts by
' payment medium. The file readers share VB file number 1, so only one of them can have a file
' open at a time.
Imports System.Text
Imports MySql.Data.MySqlClient

Public Class R_reportes
    ''' <summary>
    ''' Converts payment media both ways: a numeric medium to text when rows are loaded, and the
    ''' text back to a number when they are summed.
    ''' </summary>
    Dim amores As New Prod_listados


#Region "Pagos"
    ''' <summary>
    ''' Returns True only when the query returns at least one row; False covers a failed connection,
    ''' no matching rows and any exception during the load.
    ''' </summary>
    Public Function CargarPagos(conjunt As Integer, fecha1 As String, fecha2 As String, MyOpcion1 As String, MyCriterio1 As String, Deta1 As String) As Boolean
        ' Cleared first so a failed or empty load never leaves the previous report's totals on
        ' screen.
        LimpiarTotales()
        'Primero definimos como son las columnas
        ReportesAll.db1.Columns.Clear()

        ' Columns 6 and 7 start blank and are filled by CargarPagos_Suma; columns 8 to 12 hold raw
        ' ids, and the hidden columns 11 and 12 are the inputs for those lookups.
        ReportesAll.db1.Columns.Add(0, "Fecha")
        ReportesAll.db1.Columns.Add(1, "Descripción")
        ReportesAll.db1.Columns.Add(2, "Monto " & Mone.ToString)
        ReportesAll.db1.Columns.Add(3, "Recibo #")
        ReportesAll.db1.Columns.Add(4, "Detalle de Pago")
        ReportesAll.db1.Columns.Add(5, "ID Pago")
        ReportesAll.db1.Columns.Add(6, "Inmueble")
        ReportesAll.db1.Columns.Add(7, "Propietario")
        ReportesAll.db1.Columns.Add(8, "ID Cat")
        ReportesAll.db1.Columns.Add(9, "ID Referencia")
        ReportesAll.db1.Columns.Add(10, "ID Conjunto")
        ReportesAll.db1.Columns.Add(11, "ID Inmueble")
        ReportesAll.db1.Columns.Add(12, "ID Propietario")

        ReportesAll.db1.Columns(0).Width = 70
        ReportesAll.db1.Columns(1).Width = 150
        ReportesAll.db1.Columns(2).Width = 100
        ReportesAll.db1.Columns(3).Width = 70

        ReportesAll.db1.Columns(4).Width = 150
        ReportesAll.db1.Columns(5).Width = 50
        ReportesAll.db1.Columns(6).Width = 150
        ReportesAll.db1.Columns(7).Width = 150
        ReportesAll.db1.Columns(8).Width = 50
        ReportesAll.db1.Columns(9).Width = 50
        ReportesAll.db1.Columns(11).Visible = False
        ReportesAll.db1.Columns(12).Visible = False


        '21/02/2009
        If EF_fechas(fecha1) = True Then
            ' The same EF_fechas test also decides below whether the SQL substrings read pdate as
            ' month-first or day-first, so display and filtering follow the same order.
            ReportesAll.db1.Columns(0).DefaultCellStyle.Format = "MM/dd/yyyy"
        Else
            ReportesAll.db1.Columns(0).DefaultCellStyle.Format = "dd/MM/yyyy"
        End If

        ReportesAll.db1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' An option that matches no branch falls through to this exact-date match on fecha1.
        Dim WsValor1 As String = fecha1
        Dim WsValor2 As String = ""
        Dim WsCriterio1 As String = "pdate =@rpValor1"


        If MyOpcion1 = "HOY" Or MyOpcion1 = "AYER" Or MyOpcion1 = "EL DIA" Then
            WsCriterio1 = "pdate =@rpValor1"
            WsValor1 = fecha1

        ElseIf MyOpcion1 = "MES ACTUAL" Or MyOpcion1 = "MES ANTERIOR" Or MyOpcion1 = "MES" Then
            If EF_fechas(fecha1) = True Then
                ' With month-first dates, "02/21/2009" gives "02" for the month and "2009" for the
                ' year. In the day-first branch, "21/02/2009" gives Mid(…, 4, 7) = "02/2009",
                ' compared against the same slice of pdate.
                WsCriterio1 = "substring(pdate,1,2)=@rpValor1  and substring(pdate,7,4)=@rpValor2"
                WsValor1 = Left(fecha1, 2) : WsValor2 = Mid(fecha1, 7, 4)
            Else
                WsCriterio1 = "substring(pdate,4,7)=@rpValor1"
                WsValor1 = Mid(fecha1, 4, 7)
            End If
        ElseIf MyOpcion1 = "AÑO ACTUAL" Or MyOpcion1 = "AÑO ANTERIOR" Then
            ' Takes everything from position 7 on, so "21/02/2009" gives "2009".
            WsCriterio1 = "substring(pdate,7,11)=@rpValor1"
            WsValor1 = Mid(fecha1, 7, 11)
        ElseIf MyOpcion1 = "POR RANGO" Then
            If EF_fechas(fecha1) = True Then
                ' pdate is rebuilt as yyyy/MM/dd so that BETWEEN compares text in date order:
                ' "02/21/2009" becomes "2009/02/21". Both bounds are included.
                WsCriterio1 = " CONCAT(substring(pdate,7,4), '/', substring(pdate,1,2), '/', substring(pdate,4,2)) BETWEEN @rpValor1 and @rpValor2"
                WsValor1 = Mid(fecha1, 7, 4) & "/" & Mid(fecha1, 1, 2) & "/" & Mid(fecha1, 4, 2)
                WsValor2 = Mid(fecha2, 7, 4) & "/" & Mid(fecha2, 1, 2) & "/" & Mid(fecha2, 4, 2)
            Else
                ' Day-first version of the same rebuild: "21/02/2009" becomes "2009/02/21".
                WsCriterio1 = " CONCAT(substring(pdate,7,4), '/', substring(pdate,4,2), '/', substring(pdate,1,2)) BETWEEN @rpValor1 and @rpValor2"
                WsValor1 = Mid(fecha1, 7, 4) & "/" & Mid(fecha1, 4, 2) & "/" & Mid(fecha1, 1, 2)
                WsValor2 = Mid(fecha2, 7, 4) & "/" & Mid(fecha2, 4, 2) & "/" & Mid(fecha2, 1, 2)
            End If
        End If

        Dim WsCriterio2 As String
        Dim WsDeta As String = ""
        Select Case MyCriterio1
            Case "Propietario Específico"
                WsCriterio2 = "and replace(pidprop,'-','')=@rpDeta"
                ' The typed value loses hyphens, dots and outer spaces ("12-345.6 " becomes
                ' "123456") and is compared with the column after only its hyphens are removed.
                WsDeta = Trim(Replace(Replace(Deta1, "-", ""), ".", ""))
            Case "Inmueble Específico"
                WsCriterio2 = "and replace(pidinm,'-','')=@rpDeta"
                WsDeta = Trim(Replace(Replace(Deta1, "-", ""), ".", ""))
            Case "Número de Recibo"
                WsCriterio2 = "and pidrecibo=@rpDeta"
                WsDeta = Deta1
            Case Else
                WsCriterio2 = ""
        End Select

        Dim WsCriterio3 As String = ""
        ' A conjunt of zero or less adds no filter on pidcjto, so all sets are included.
        If conjunt > 0 Then
            WsCriterio3 = " and pidcjto=" & conjunt
        End If

        ' On a failed connection the grid keeps the new empty columns and the labels stay blank.
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return False
        MyData = New DataTable

        MyCommand.Connection = CoN

        MyCommand.CommandText = "select pdate,pdatos,pmontoa,pmontob,pdetalle,pidpago,pidinm,pidprop,pcat,pid,pidrecibo,pidcjto from ipagos " &
                                                    "where " & WsCriterio1 & " " & WsCriterio2 & WsCriterio3 & " Order By pdate Desc;"
        ' All three parameters are always bound, even when the WHERE text does not use them;
        ' unused ones hold an empty string.
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@rpValor1", WsValor1)
        MyCommand.Parameters.AddWithValue("@rpValor2", WsValor2)
        MyCommand.Parameters.AddWithValue("@rpDeta", WsDeta)

        Try
            MyAdapter.SelectCommand = MyCommand

            MyAdapter.Fill(MyData)
            MyCommand.Parameters.Clear()

            If MyData.Rows.Count > 0 Then

                For i As Integer = 0 To MyData.Rows.Count - 1

                    ' Column 2 holds the text produced by My_Formati rather than a number, and
                    ' column 5 holds the medium as text. CargarPagos_Suma later parses both back.
                    ReportesAll.db1.Rows.Add(CDate(MyData.Rows(i).Item("pdate").ToString), _
                                            MyData.Rows(i).Item("pdatos").ToString,
                                            My_Formati(Reemplazardecimales(MyData.Rows(i).Item("pmontoa").ToString), decTot, 1), MyData.Rows(i).Item("pidrecibo").ToString,
                                            MyData.Rows(i).Item("pdetalle").ToString, amores.DevMedioPagoSTR(CInt(Val(MyData.Rows(i).Item("pidpago").ToString))),
                                            "", "", MyData.Rows(i).Item("pcat").ToString, MyData.Rows(i).Item("pid").ToString,
                                            MyData.Rows(i).Item("pidcjto").ToString, MyData.Rows(i).Item("pidinm").ToString, MyData.Rows(i).Item("pidprop").ToString)
                Next

                ' The connection is closed before the summary pass, which does one property lookup
                ' and one owner lookup per row.
                CN_Close(CoN)

                Grid_Autoscrolling(ReportesAll.db1)

                CargarPagos_Suma()
                Return True
            Else
                CN_Close(CoN)
                ' The summary still runs with no rows, so the labels show zero totals while the
                ' function returns False.
                CargarPagos_Suma()
                Return False
            End If

        Catch ex As Exception
            CN_Close(CoN)
            ' Rows are removed on error so the grid never shows a partial load; the columns
            ' remain.
            ReportesAll.db1.Rows.Clear()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Walks every grid row once. It sums column 2 into five buckets and replaces the hidden ids in
    ''' columns 11 and 12 with readable property and owner text in columns 6 and 7. Only indexes 0
    ''' to 4 of total are used.
    ''' </summary>
    Public Sub CargarPagos_Suma()
        LimpiarTotales()

        Dim total(6) As Double
        For i As Integer = 0 To ReportesAll.db1.Rows.Count - 1

            ' A cell that does not parse as a number is rewritten to 0 in the grid itself, so the
            ' later CDbl calls cannot fail and the row counts as zero.
            If IsNumeric(ReportesAll.db1.Item(2, i).Value) = False Then ReportesAll.db1.Item(2, i).Value = 0
            total(0) += CDbl(ReportesAll.db1.Item(2, i).Value)

            ' Buckets are chosen by the medium named in column 5 (PagoCtrl's numbering): 1 goes to
            ' cash, 6 to cheques, 2 or 3 to cards, and anything else to other payments. total(0)
            ' counts every row.
            Dim medio As Integer = amores.DevMedioPagpINT(CStr(ReportesAll.db1.Item(5, i).Value))
            If medio = 1 Then
                total(1) += CDbl(ReportesAll.db1.Item(2, i).Value)
            ElseIf medio = 6 Then
                total(2) += CDbl(ReportesAll.db1.Item(2, i).Value)
            ElseIf medio = 2 Or medio = 3 Then
                total(3) += CDbl(ReportesAll.db1.Item(2, i).Value)
            Else
                total(4) += CDbl(ReportesAll.db1.Item(2, i).Value)
            End If

            If Val(ReportesAll.db1.Item(11, i).Value) <> 0 Then
                ' The lookup returns pipe-separated fields; fields 1 and 2 are joined with a
                ' hyphen. For a result "7|Torre A|101", column 6 shows "Torre A-101". The result
                ' needs at least three fields.
                Dim datos As String = Get_DatosInmueble(CInt(Val(ReportesAll.db1.Item(11, i).Value)))
                If datos <> "" Then
                    Dim digin() As String = Split(datos, "|")
                    ReportesAll.db1.Item(6, i).Value = digin(1) & "-" & digin(2)
                End If
            End If

            ' Only a positive owner id triggers the lookup, and field 1 of the pipe-separated
            ' result becomes the owner text in column 7.
            If Val(ReportesAll.db1.Item(12, i).Value) > 0 Then
                Dim datosprop As String = Get_DatosPropietario(CInt(Val(ReportesAll.db1.Item(12, i).Value)))
                If datosprop <> "" Then
                    Dim digin() As String = Split(datosprop, "|")
                    ReportesAll.db1.Item(7, i).Value = digin(1)
                End If
            End If
        Next

        ' Only label slots 1 to 4 and the final slot are used: the four medium buckets, then the
        ' grand total from total(0).
        PrinTotales("En Efectivo " & Mone.ToString, "En Cheques " & Mone.ToString, "En Tarjetas " & Mone.ToString, "En otros Pagos " & Mone.ToString, "", "", "", "", "", "Total Pagos " & Mone.ToString, My_Formati(total(1), decTot, 1), My_Formati(total(2), decTot, 1), My_Formati(total(3), decTot, 1), My_Formati(total(4), decTot, 1), "", "", "", "", "", My_Formati(total(0), decTot, 1))


    End Sub
#End Region

    'Inform de objetos
#Region "Seguridad"
    ''' <summary>
    ''' Reads the log file for fecha1's year line by line and shows the entries whose first tab
    ''' field falls in the chosen period. Returns True when at least one row was added. A missing
    ''' file makes FileOpen throw, which leads to False.
    ''' </summary>
    Public Function Inf_Seguridad(conjunt As Integer, fecha1 As String, fecha2 As String, MyOpcion1 As String) As Boolean
        ' The last four characters of fecha1 give the year, so "21/02/2009" reads logY2009.log. A
        ' "POR RANGO" span that crosses years therefore reads only the first year's file.
        Dim nfile As String = Right(fecha1, 4)
        Dim Ns1 As String = RutaMain.ToString & EmpFolder & "Servicios\logY" & nfile & ".log"

        Dim kcadena As New System.Text.StringBuilder
        Try


            LimpiarTotales()
            ReportesAll.db1.Columns.Clear()
            ReportesAll.db1.Rows.Clear()

            ReportesAll.db1.Columns.Add(0, "Fecha")
            ReportesAll.db1.Columns.Add(1, "Hora")
            ReportesAll.db1.Columns.Add(2, "Usuario")
            ReportesAll.db1.Columns.Add(3, "Usuario Diario")
            ReportesAll.db1.Columns.Add(4, "Equipo")
            ReportesAll.db1.Columns.Add(5, "Descripción")

            '21/02/2009
            If EF_fechas(fecha1) = True Then
                ReportesAll.db1.Columns(0).DefaultCellStyle.Format = "MM/dd/yyyy"
            Else
                ReportesAll.db1.Columns(0).DefaultCellStyle.Format = "dd/MM/yyyy"
            End If


            ' File number 1 is shared with the other readers in this class and is released in
            ' Finally on every exit path.
            FileOpen(1, Ns1, OpenMode.Input) : Dim Cadena3 = ""
            Do While Not EOF(1)
                Dim dataf(6) As String
                kcadena.Length = 0
                kcadena.Append(LineInput(1))
                Cadena3 = kcadena.ToString : dataf = Split(Cadena3, vbTab)
                Dim VanAsalir As Boolean = False
                Dim fechaentra As Date : fechaentra = dataf(0)
                Dim fechahasta As Date : fechahasta = fecha1

                Dim fechahasta2 As Date : fechahasta2 = fecha2

                ' All three dates become dd/MM/yyyy text so that later Right() slices line up:
                ' Right(…, 7) is "MM/yyyy" and Right(…, 4) is the year. This also drops any time
                ' of day.
                Dim fechahastastr As String = Format(fechahasta.Day, "00") & "/" & Format(fechahasta.Month, "00") & "/" & Format(fechahasta.Year, "0000")
                Dim fechahastastr2 As String = Format(fechahasta2.Day, "00") & "/" & Format(fechahasta2.Month, "00") & "/" & Format(fechahasta2.Year, "0000")
                Dim fechaentrastr As String = Format(fechaentra.Day, "00") & "/" & Format(fechaentra.Month, "00") & "/" & Format(fechaentra.Year, "0000")

                If MyOpcion1 = "HOY" Or MyOpcion1 = "AYER" Or MyOpcion1 = "EL DIA" Then
                    If fechaentrastr = fechahastastr Then VanAsalir = True
                ElseIf MyOpcion1 = "MES ACTUAL" Or MyOpcion1 = "MES ANTERIOR" Or MyOpcion1 = "MES" Then
                    ' Matches on month and year: "05/02/2009" and "21/02/2009" both end in
                    ' "02/2009".
                    If Right(fechaentrastr, 7) = Right(fechahastastr, 7) Then VanAsalir = True
                ElseIf MyOpcion1 = "AÑO ACTUAL" Or MyOpcion1 = "AÑO ANTERIOR" Then
                    If Right(fechaentrastr, 4) = Right(fechahastastr, 4) Then VanAsalir = True
                ElseIf MyOpcion1 = "POR RANGO" Then
                    ' Both ends are included; because the time was dropped, entries from anywhere
                    ' in the final day still match.
                    If CDate(fechaentrastr) >= CDate(fechahastastr) And CDate(fechaentrastr) <= CDate(fechahastastr2) Then VanAsalir = True
                End If

                If VanAsalir = True Then
                    ReportesAll.db1.Rows.Add(dataf(0), dataf(1), dataf(2), dataf(3), dataf(4), dataf(5))
                End If

            Loop


            ' An option matching none of the branches leaves VanAsalir False on every line, so the
            ' grid stays empty and the function returns False.
            If ReportesAll.db1.RowCount > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    ''' <summary>
    ''' Lists records from CHK&lt;nfile&gt;.cqs by type, without totals, so the summary labels stay
    ''' blank. intlo 1 keeps records whose field 1 is 2, intlo 0 keeps those whose field 1 is 1, and
    ''' any other intlo keeps none.
    ''' </summary>
    Friend Function Inf_ChequesInt(nfile As String, intlo As Int16) As Boolean
        Try
            LimpiarTotales()
            ReportesAll.db1.Columns.Clear()
            ReportesAll.db1.Rows.Clear()

            ReportesAll.db1.Columns.Add(0, "Fecha")
            ReportesAll.db1.Columns.Add(1, "Referencia")
            ReportesAll.db1.Columns.Add(2, "Banco")
            ReportesAll.db1.Columns.Add(3, "Monto " & Mone.ToString)
            ReportesAll.db1.Columns.Add(4, "Pedido")
            ReportesAll.db1.Columns.Add(5, "Concepto")
            ReportesAll.db1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' A missing file returns False before file number 1 is opened, leaving the grid with
            ' headers and no rows.
            Dim ftb1 As String = RutaMain.ToString & EmpFolder & "Servicios\CHK" & nfile & ".cqs"
            If My.Computer.FileSystem.FileExists(ftb1) = False Then Return False

            Dim kcadena As New System.Text.StringBuilder
            FileOpen(1, ftb1, OpenMode.Input) : Dim Cadena1 = ""
            Do While Not EOF(1)
                Dim data1(8) As String
                kcadena.Length = 0
                kcadena.Append(LineInput(1))
                Cadena1 = kcadena.ToString : data1 = Split(Cadena1, vbTab)
                If intlo = 1 And data1(1) = 2 Then
                    ' The amount uses a fixed two-decimal pattern instead of decTot: 1234.5 shows
                    ' as "1,234.50".
                    ReportesAll.db1.Rows.Add(data1(0), data1(2), data1(3), Format(CDbl(data1(4)), "#,##0.00"), data1(5), data1(6))
                ElseIf intlo = 0 And data1(1) = 1 Then
                    ReportesAll.db1.Rows.Add(data1(0), data1(2), data1(3), Format(CDbl(data1(4)), "#,##0.00"), data1(5), data1(6))
                End If
            Loop

            If ReportesAll.db1.RowCount > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    ''' <summary>
    ''' Lists currency operations of type intlo for one set and period, then hands the grid to
    ''' Suma_Especial for totals. The file name combines idconjunto and fecha1's year: idconjunto 3
    ''' with "21/02/2009" opens SpDifMoney32009.dat.
    ''' </summary>
    Friend Function Inf_EspecialesAll(idconjunto As Integer, fecha1 As String, fecha2 As String, intlo As String, MyOpcion1 As String) As Boolean
        Dim kcadena As New System.Text.StringBuilder
        Try
            LimpiarTotales()
            ReportesAll.db1.Columns.Clear()
            ReportesAll.db1.Rows.Clear()

            ReportesAll.db1.Columns.Add(0, "Fecha")
            ReportesAll.db1.Columns.Add(1, "Moneda")
            ReportesAll.db1.Columns.Add(2, "Valor Moneda")
            ReportesAll.db1.Columns.Add(3, "Valor Cambio " & Mone.ToString)
            ReportesAll.db1.Columns.Add(4, "Valor Total " & Mone.ToString)
            ReportesAll.db1.Columns.Add(5, "Operación")
            ReportesAll.db1.Columns.Add(6, "Concepto")

            ReportesAll.db1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ReportesAll.db1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ReportesAll.db1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Dim nfile As String = Right(fecha1, 4)
            Dim archis As String = RutaMain.ToString & EmpFolder & "Servicios\SpDifMoney" & idconjunto & nfile & ".dat"
            If My.Computer.FileSystem.FileExists(archis) = False Then Return False

            FileOpen(1, archis, OpenMode.Input) : Dim Cadena1 = ""
            Do While Not EOF(1)
                Dim data1(8) As String
                kcadena.Length = 0
                kcadena.Append(LineInput(1))
                ' The first character of each line is skipped before splitting on tabs. Field 0 is
                ' then the date, field 1 the operation type and fields 2 to 6 the displayed
                ' values.
                Cadena1 = kcadena.ToString : data1 = Split(Mid(Cadena1, 2), vbTab)

                ' Lines of other operation types are skipped before any date parsing. Matching
                ' lines go through the same period test as Inf_Seguridad.
                If intlo = data1(1) Then
                    Dim VanAsalir As Boolean = False
                    Dim fechaentra As Date : fechaentra = data1(0)
                    Dim fechahasta As Date : fechahasta = fecha1
                    Dim fechahasta2 As Date : fechahasta2 = fecha2
                    Dim fechahastastr As String = Format(fechahasta.Day, "00") & "/" & Format(fechahasta.Month, "00") & "/" & Format(fechahasta.Year, "0000")
                    Dim fechahasta2str As String = Format(fechahasta2.Day, "00") & "/" & Format(fechahasta2.Month, "00") & "/" & Format(fechahasta2.Year, "0000")
                    Dim fechaentrastr As String = Format(fechaentra.Day, "00") & "/" & Format(fechaentra.Month, "00") & "/" & Format(fechaentra.Year, "0000")

                    If MyOpcion1 = "HOY" Or MyOpcion1 = "AYER" Or MyOpcion1 = "EL DIA" Then
                        If fechaentrastr = fechahastastr Then VanAsalir = True
                    ElseIf MyOpcion1 = "MES ACTUAL" Or MyOpcion1 = "MES ANTERIOR" Or MyOpcion1 = "MES" Then
                        If Right(fechaentrastr, 7) = Right(fechahastastr, 7) Then VanAsalir = True
                    ElseIf MyOpcion1 = "AÑO ACTUAL" Or MyOpcion1 = "AÑO ANTERIOR" Then
                        If Right(fechaentrastr, 4) = Right(fechahastastr, 4) Then VanAsalir = True
                    ElseIf MyOpcion1 = "POR RANGO" Then
                        If CDate(fechaentrastr) >= CDate(fechahastastr) And CDate(fechaentrastr) <= CDate(fechahasta2str) Then VanAsalir = True
                    End If


                    If VanAsalir = True Then
                        ' The operation type from field 1 is shown in column 5, and the three
                        ' amounts are formatted to decTot decimals.
                        ReportesAll.db1.Rows.Add(data1(0), data1(2), My_Formati(CDbl(data1(3)), decTot, 1), My_Formati(CDbl(data1(4)), decTot, 1), My_Formati(CDbl(data1(5)), decTot, 1), data1(1), data1(6))
                    End If

                End If

            Loop
            FileClose(1)

            ' Runs even with no matching rows; Suma_Especial returns at once in that case, so the
            ' labels stay blank.
            Suma_Especial()

            If ReportesAll.db1.RowCount > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    ''' <summary>
    ''' Sums the currency amount in column 2 and the local total in column 4, then derives an
    ''' average rate. Cells that do not parse as numbers are skipped rather than rewritten.
    ''' </summary>
    Private Sub Suma_Especial()
        If ReportesAll.db1.RowCount = 0 Then Exit Sub

        Dim i As Integer
        Dim total(5) As Double
        LimpiarTotales()

        For i = 0 To ReportesAll.db1.Rows.Count - 1

            If IsNumeric(ReportesAll.db1.Item(2, i).Value) = True Then total(0) += CDbl(ReportesAll.db1.Item(2, i).Value)

            If IsNumeric(ReportesAll.db1.Item(4, i).Value) = True Then total(1) += CDbl(ReportesAll.db1.Item(4, i).Value)

        Next
        ' Example: column 2 values 100 and 50 with column 4 values 400 and 250 give 650 / 150 ≈
        ' 4.33. Since ingreso is total(0) times that ratio, it comes back to total(1), here 650. A
        ' zero currency sum makes this a Double division, which gives Infinity or NaN rather than
        ' an error.
        Dim valpromedio = total(1) / total(0)
        Dim ingreso = total(0) * valpromedio
        ' After the For loop, i has gone one past its last index, so it equals the row count: two
        ' rows leave i = 2. That count is shown next to "Operaciones".
        PrinTotales("Operaciones", "Total Monedas ", "Total al Cambio " & Mone.ToString, "T. Valor Promedio " & Mone.ToString, "", "", "", "", "", "Total Pagos " & Mone.ToString, i, _
                    My_Formati(total(0), decTot, 1), My_Formati(total(1), decTot, 1), My_Formati(valpromedio, decTot, 1), "", "", "", "", "", My_Formati(ingreso, decTot, 1))

    End Sub

#End Region

#Region "Datos Varios"
    ''' <summary>
    ''' Takes ten title/value pairs, but only pairs 1 to 7 and pair 10 reach labels; pairs 8 and 9
    ''' are ignored. Pair 10 goes to the lbfin/lbefin labels used for the grand total.
    ''' </summary>
    Private Sub PrinTotales(titles1 As String, titles2 As String, titles3 As String, titles4 As String, titles5 As String, titles6 As String, titles7 As String, titles8 As String, titles9 As String, titles10 As String,
                            datos1 As String, datos2 As String, datos3 As String, datos4 As String, datos5 As String, datos6 As String, datos7 As String, datos8 As String, datos9 As String, datos10 As String)

        ReportesAll.lb1.Text = titles1 : ReportesAll.lbe1.Text = datos1
        ReportesAll.lb2.Text = titles2 : ReportesAll.lbe2.Text = datos2
        ReportesAll.lb3.Text = titles3 : ReportesAll.lbe3.Text = datos3
        ReportesAll.lb4.Text = titles4 : ReportesAll.lbe4.Text = datos4
        ReportesAll.lb5.Text = titles5 : ReportesAll.lbe5.Text = datos5
        ReportesAll.lb6.Text = titles6 : ReportesAll.lbe6.Text = datos6
        ReportesAll.lb7.Text = titles7 : ReportesAll.lbe7.Text = datos7
        ReportesAll.lbfin.Text = titles10 : ReportesAll.lbefin.Text = datos10
    End Sub

    ''' <summary>
    ''' Blanks the same eight label pairs that PrinTotales writes. Every report calls it before
    ''' filling, so a report without totals shows empty labels.
    ''' </summary>
    Friend Sub LimpiarTotales()
        ReportesAll.lb1.Text = "" : ReportesAll.lbe1.Text = ""
        ReportesAll.lb2.Text = "" : ReportesAll.lbe2.Text = ""
        ReportesAll.lb3.Text = "" : ReportesAll.lbe3.Text = ""
        ReportesAll.lb4.Text = "" : ReportesAll.lbe4.Text = ""
        ReportesAll.lb5.Text = "" : ReportesAll.lbe5.Text = ""
        ReportesAll.lb6.Text = "" : ReportesAll.lbe6.Text = ""
        ReportesAll.lb7.Text = "" : ReportesAll.lbe7.Text = ""
        ReportesAll.lbfin.Text = "" : ReportesAll.lbefin.Text = ""
    End Sub
#End Region


End Class
