' Runs the billing-period workflow of the Recibos form. ListarAfect fills dbafect with one row per
' unit of the current set. cmdfiniquito then has PrepararRecibos price each row through
' CalcularCostoporAfecto, reading the db1 charge grid and the total labels. It inserts or updates
' a recibofinal row and moves the unit's running debt in inmuebles. A closed period can be
' reopened only when none of its receipts has a payment, and can then be printed or exported from
' DbRecibos. Every query reuses the shared CoN, MyCommand, MyAdapter and MyData, so queries run
' one after another and each overwrites MyData.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Recibos
    Inherits System.Windows.Forms.Form

    Private Sub AbiertoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbiertoToolStripMenuItem.Click
        ' Only a period whose status label reads Bloqueado or Cerrado can be reopened; with any
        ' other status the click does nothing.
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
            Dim Resu1 As Int16 = MsgBox("¿Desea Modificar el periodo " & lblmonth.Text & " ya cerrado ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modificar periodo " & lblmonth.Text)
            ' 7 is the MsgBox result for No; any other answer goes on to the payment check.
            If Resu1 = 7 Then
                'no
            Else
                'si
                If CheckPagosDid(lblmonth.Text, IdCjtoActual) <> 0 Then
                    ' A failed count query returns -1, which is also nonzero, so a lookup error
                    ' blocks reopening just as a paid receipt does.
                    MsgBox("No puede Modificar el periodo " & lblmonth.Text & ", Ya ha recibido pagos!", MsgBoxStyle.Exclamation, "Periodo ya con pagos previos")
                    Exit Sub
                End If
                BloqRecibos(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts this period's receipts in the set that have a payment above zero. A failed query
    ''' returns -1.
    ''' </summary>
    Friend Function CheckPagosDid(ByVal idatel As String, lcjto As Integer) As Integer
        Dim Resp As Integer = 0
        Try
            ' Only receipts with a positive paid amount survive the filter, so the row count is
            ' the number of paid receipts, not of all receipts in the period.
            Dim j12 As String = " and frtotpagado > 0"
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' The period text is escaped, and the set id goes through Val, so only a number
            ' reaches the SQL text.
            MyCommand.CommandText = "select frtotpagado from recibofinal where frperiodo='" & MySqlHelper.EscapeString(idatel) & "' and frcjto=" & Val(lcjto) & j12 & ";"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Resp = MyData.Rows.Count
            ' The connection is closed on both the success and the failure path.
            CN_Close(CoN)
            Return Resp
        Catch ex As Exception
            CN_Close(CoN)
            Return -1
        End Try

    End Function
    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        ' The guard stops the handler on an empty grid, where CurrentRow has no row to index.
        If db1.Rows.Count = 0 Then Exit Sub
        ' SLROW keeps the selected charge row for the edit and remove actions that Icheki enables.
        SLROW = db1.CurrentRow.Index
        Icheki()
    End Sub

    Private Sub db1_KeyDown(sender As Object, e As KeyEventArgs) Handles db1.KeyDown
        If db1.Rows.Count = 0 Then Exit Sub
        SLROW = db1.CurrentRow.Index
        Icheki()
    End Sub
    Private Sub Icheki()
        If db1.Rows.Count = 0 Then Exit Sub
        ' Buttons are only switched on here; nothing in these handlers switches them off again.
        cmdedit.Enabled = True
        cmdremove1.Enabled = True
    End Sub

    ''' <summary>
    ''' Other methods read dbafect by column position: 3 share, 4 debt, 5 unit id, 6 owner id, 7
    ''' pending receipts, 8 last receipt amount, 9 tenant id. Reordering these columns would break
    ''' PrepararRecibos and CalcularCostoporAfecto.
    ''' </summary>
    Private Sub ListarAfect(ByVal econj As Integer)
        dbafect.Columns.Clear()
        dbafect.Columns.Add(0, "Propietario/Inquilino")
        dbafect.Columns.Add(1, "Inmueble")
        dbafect.Columns.Add(2, "Nro. Iden")
        dbafect.Columns.Add(3, "Alicuota")
        dbafect.Columns.Add(4, "Total Dueda " & Mone.ToString)
        dbafect.Columns.Add(5, "ID Inmu")
        dbafect.Columns.Add(6, "ID Prop")
        dbafect.Columns.Add(7, "Pendientes")
        dbafect.Columns.Add(8, "Ultimo " & Mone.ToString)
        dbafect.Columns.Add(9, "ID Inqui")
        dbafect.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbafect.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbafect.Columns.Item(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dbafect.Columns.Item(0).Width = 150
        dbafect.Columns.Item(1).Width = 100
        dbafect.Columns.Item(2).Width = 80
        dbafect.Columns.Item(3).Width = 100
        dbafect.Columns.Item(4).Width = 100
        dbafect.Columns.Item(5).Width = 50
        dbafect.Columns.Item(6).Width = 50
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Sub
        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' Units are ordered by owner name, so row order in dbafect and in the receipts built
            ' from it follows that name.
            MyCommand.CommandText = "select idinm,identificador,inombreinm,inombrepropi,idpropi,ialicuota,ideuda,irecibos,iultimorec,isinqui from inmuebles where idcondjunto=" & econj & " order by inombrepropi asc;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Dim xg, xi As Integer
            If MyData.Rows.Count > 0 Then
                dbafect.Rows.Clear()
                For xg = 0 To MyData.Rows.Count - 1
                    dbafect.Rows.Add(MyData.Rows(xg).Item("inombrepropi").ToString,
                                     MyData.Rows(xg).Item("inombreinm").ToString,
                                     MyData.Rows(xg).Item("identificador").ToString.ToUpper,
                                     CDbl(Reemplazardecimales(MyData.Rows(xg).Item("ialicuota").ToString.ToUpper)),
                                     My_Formati(CDbl(Reemplazardecimales(MyData.Rows(xg).Item("ideuda").ToString.ToUpper)), decTot, 1),
                                     Val(MyData.Rows(xg).Item("idinm").ToString),
                                     Val(MyData.Rows(xg).Item("idpropi").ToString),
                                     Val(MyData.Rows(xg).Item("irecibos").ToString),
                                     My_Formati(CDbl(Reemplazardecimales(MyData.Rows(xg).Item("iultimorec").ToString)), decTot, 1),
                                     Val(MyData.Rows(xg).Item("isinqui").ToString))
                Next
            End If
            ' The connection closes before SumarAfects and the tenant loop, which fetches tenant
            ' details through Get_DataInquilinos.
            CN_Close(CoN)
            SumarAfects()
            xi = 0
            ' For each leased unit, the owner text is cut to 20 characters and the tenant name is
            ' appended. A 30-character owner name keeps its first 20 characters, then " -Arrendado
            ' a: " and the tenant. PrepararRecibos later stores this combined text as frprop.
            For xi = 0 To MyData.Rows.Count - 1
                If Val(dbafect.Item(9, xi).Value) > 0 Then
                    Dim idinq As String = RellenarInquilinos(CInt(Val(dbafect.Item(9, xi).Value)))
                    If idinq <> "" Then
                        Dim d As String = Microsoft.VisualBasic.Left(dbafect.Item(0, xi).Value, 20) & " -Arrendado a: " & idinq
                        Me.dbafect.Item(0, xi).Value = d
                    End If
                End If
            Next
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' The tenant name is the third "|"-separated field of the detail string. An id of 0 or an
    ''' empty detail string yields "", which ListarAfect treats as no tenant.
    ''' </summary>
    Friend Function RellenarInquilinos(ByVal idtal As Integer) As String
        If idtal = 0 Then
            Return ""
        End If
        Dim inqnom As String = ""
        Dim detalley As String = Get_DataInquilinos(idtal)
        If detalley <> "" Then
            Dim Recordf() As String = Split(detalley, "|")
            inqnom = Recordf(2)
            Return inqnom
        End If
        Return inqnom
    End Function

    ''' <summary>
    ''' Adds the numeric shares in column 3 and shows the total in two labels, with the unit count
    ''' in lblivinc. Only the first slot of ssum is used.
    ''' </summary>
    Public Sub SumarAfects()
        Dim i As Integer
        Dim ssum(5) As Double
        For i = 0 To dbafect.Rows.Count - 1

            If IsNumeric(Me.dbafect.Item(3, i).Value) Then ssum(0) += CDbl(Me.dbafect.Item(3, i).Value)
        Next
        Me.lbltalic.Text = ssum(0)
        Me.lblalicuotas.Text = ssum(0)
        Me.lblivinc.Text = Val(dbafect.Rows.Count)
    End Sub
    Private Sub TabPage3_Enter(sender As Object, e As EventArgs) Handles TabPage3.Enter
        ListarAfect(IdCjtoActual)

    End Sub

    Private Sub cmdfiniquito_Click(sender As Object, e As EventArgs) Handles cmdfiniquito.Click
        ' A locked or closed period cannot be processed again; the user has to reopen it first.
        If lblstatus.Text = "Bloqueado" Or lblstatus.Text = "Cerrado" Then
            MsgBox("Este Periodo " & lblmonth.Text & " esta " & lblstatus.Text & "!", MsgBoxStyle.Exclamation, "Periodo " & lblstatus.Text)
            Exit Sub
        End If
        Dim Resu1 As Int16 = MsgBox("¿Desea Procesar y Crear los Recibos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Terminar Calculos y Aplicar deudas")
        If Resu1 = 7 Then
            Exit Sub
        End If
        ' An add form that is still enabled is cleared and locked before receipts are built.
        If btnadd.Enabled = True Then
            ClearAdds()
            UnlockAdds(False)
        End If
        'Calcular los Costos
        If PrepararRecibos(lblmonth.Text, IdCjtoActual) = True Then
            ' Reached only when every row was saved. If any row failed, the button stays enabled,
            ' and a rerun updates the receipts that already exist instead of inserting them again.
            BloqRecibos(2)
            'bloquear para que no se guarde de nuevo el recibo
            cmdfiniquito.Enabled = False
            GetRecibosByAll(lblmonth.Text, IdCjtoActual)
        End If
    End Sub

    ''' <summary>
    ''' Builds or refreshes one receipt per dbafect row. Interest applies when lblinteres is
    ''' positive, the debt is positive and the pending count in column 7 exceeds lblinteres. With
    ''' debt 200, 4 pending, lblinteres 3 and lblporint 5, interest = 200 × 5 / 100 = 10. Interest
    ''' goes into frtotint but is not added to the total.
    ''' </summary>
    Private Function PrepararRecibos(ByVal Periodol As String, ByVal icto As Integer) As Boolean
        Dim xr As Integer
        Dim nOk As Integer = 0
        Dim nFail As Integer = 0
        For xr = 0 To dbafect.RowCount - 1
            Dim Guardado As Boolean = False
            Dim idinm As Integer = CInt(Val(dbafect.Item(5, xr).Value))
            Dim alicu As Double = CDbl(dbafect.Item(3, xr).Value)
            Dim costo As Double = CalcularCostoporAfecto(idinm, alicu)
            Dim deuda As Double = CDbl(dbafect.Item(4, xr).Value)
            ' Expenses minus income is the same for every row and is stored in frtot1 as a
            ' reference figure.
            Dim gastos As Double = CDbl(lbltotgg.Text) - CDbl(lbltotig.Text)
            Dim cuotaesp As Double = CDbl(lblce.Text)
            Dim reserva As Double = CDbl(lblreserva.Text)
            Dim interes As Double = 0
            If Val(lblinteres.Text) > 0 And deuda > 0 Then
                If Val(dbafect.Item(7, xr).Value) > Val(lblinteres.Text) Then interes = deuda * CDbl(lblporint.Text) / 100
            End If
            ' The lookup matches period and unit only. A failed lookup counts the row as failed
            ' and skips it.
            Dim existe As Boolean = GetReciboCompare(lblmonth.Text, idinm)
            If reciboCompareFallo Then
                nFail += 1
                Continue For
            End If
            If existe = True Then
                ' CStr follows the current culture, so commas are replaced with dots to give MySQL
                ' a point decimal separator. The update also resets frstatus to 0 and the date.
                If CrearVarios("Update recibofinal SET frtot1=" & Replace(CStr(gastos), ",", ".") &
                               ",frtot2=" & Replace(CStr(alicu), ",", ".") &
                               ",frtot3=" & Replace(CStr(cuotaesp), ",", ".") &
                               ",frtot4=" & Replace(CStr(reserva), ",", ".") &
                               ",frtot5=" & Replace(CStr(deuda), ",", ".") &
                               ",frtotint=" & Replace(CStr(interes), ",", ".") &
                               ",frtotal=" & Replace(CStr(costo), ",", ".") &
                               ",frstatus=0,frdate='" & CStr(Today.Date) &
                               "',ftasa2=" & PrepararMontosDBLparaDB(CStr(Vmone1)) &
                               ",ftasa3=" & PrepararMontosDBLparaDB(CStr(Vmone2)) &
                               ",fmone=0 where frperiodo='" & MySqlHelper.EscapeString(Periodol) & "' and fridinm=" & CStr(idinm) & ";", 0) = True Then
                    ' On an update, the debt grows only by the change from the previous last
                    ' amount in column 8, so recomputing a period does not charge twice. With a
                    ' previous 120 and a new 150, ideuda rises by 30 and iultimorec becomes 150;
                    ' irecibos is unchanged.
                    If CrearVarios("update inmuebles set ideuda=ideuda+" & Replace(CStr(costo - CDbl(dbafect.Item(8, xr).Value)), ",", ".") &
                                   ",iultimorec=" & Replace(CStr(costo), ",", ".") &
                                   ",ifechultrec='" & CStr(Today.Date) & "' where idinm=" & CStr(idinm) & ";", 0) = True Then Guardado = True
                End If
            Else
                ' The owner text is cut to 70 characters. The unit text is the name cut to 38
                ' characters, a space, then the identifier cut to 11. Paid amount and status start
                ' at 0, and the payment date starts empty.
                If CrearVarios("insert into recibofinal(frperiodo,frcjto,frprop,frinm,fridprop,fridinm,frtot1,frtot2,frtot3,frtot4,frtot5,frtotint,frtotal,frtotpagado,frstatus,frdate,frdatepag,ftasa2,ftasa3,fmone) values('" &
                               MySqlHelper.EscapeString(Periodol) & "'," & CStr(icto) & ",'" &
                               MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(CStr(dbafect.Item(0, xr).Value), 70)) & "','" &
                               MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(CStr(dbafect.Item(1, xr).Value), 38) & " " & Microsoft.VisualBasic.Left(CStr(dbafect.Item(2, xr).Value), 11)) & "'," &
                               CStr(Val(dbafect.Item(6, xr).Value)) & "," & CStr(idinm) & "," &
                               Replace(CStr(gastos), ",", ".") & "," &
                               Replace(CStr(alicu), ",", ".") & "," &
                               Replace(CStr(cuotaesp), ",", ".") & "," &
                               Replace(CStr(reserva), ",", ".") & "," &
                               Replace(CStr(deuda), ",", ".") & "," &
                               Replace(CStr(interes), ",", ".") & "," &
                               Replace(CStr(costo), ",", ".") & ",0,0,'" & CStr(Today.Date) & "',''," &
                               PrepararMontosDBLparaDB(CStr(Vmone1)) & "," &
                               PrepararMontosDBLparaDB(CStr(Vmone2)) & ",0);", 0) = True Then
                    ' A new receipt adds its full cost to the debt and counts one more receipt for
                    ' the unit.
                    If CrearVarios("update inmuebles set ideuda=ideuda+" & Replace(CStr(costo), ",", ".") &
                                   ",irecibos=irecibos+1,iultimorec=" & Replace(CStr(costo), ",", ".") &
                                   ",ifechultrec='" & CStr(Today.Date) & "' where idinm=" & CStr(idinm) & ";", 0) = True Then Guardado = True
                End If
            End If
            If Guardado = True Then
                ' Column 8 takes the new cost, so a second run in the same session computes its
                ' debt change from this value.
                dbafect.Item(8, xr).Value = costo
                nOk += 1
            Else
                nFail += 1
            End If
        Next
        ' True only if no row failed; an empty dbafect also gives True.
        If nFail > 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Prices one unit from db1, where column 2 is the row type, column 5 a unit id or split mode,
    ''' and column 1 the amount. Type 1 rows for this unit are direct charges. Type 4 rows join the
    ''' shared base. Type 9 rows with mode 1 or 3 join the share-weighted base, and mode 2 or 4 are
    ''' split equally over the dbafect row count. Type 3 rows for this unit are credits.
    ''' </summary>
    Private Function CalcularCostoporAfecto(ByVal idf As Integer, ByVal alicu As Double) As Double
        Dim xr As Integer
        Dim tipo4 As Double = 0, cargoInd As Double = 0, abonoInd As Double = 0
        Dim gastosTot, ingresosTot, admin As Double
        Dim nInmuebles As Double = dbafect.RowCount
        Dim sumAlic1 As Double = 0, sumIgual2 As Double = 0, sumAlic3 As Double = 0, sumIgual4 As Double = 0
        Dim cuota As Double
        xr = 0
        ' nInmuebles is the dbafect row count. It is not zero here because this function is called
        ' once per dbafect row.
        For xr = 0 To db1.Rows.Count - 1
            If Val(db1.Item(2, xr).Value) = 1 And Val(db1.Item(5, xr).Value) = idf Then cargoInd += CDbl(My_Formati(CDbl(db1.Item(1, xr).Value), decTot, 1))
            If Val(db1.Item(2, xr).Value) = 4 Then tipo4 += CDbl(My_Formati(CDbl(db1.Item(1, xr).Value), decTot, 1))
            If Val(db1.Item(2, xr).Value) = 9 Then
                If Val(db1.Item(5, xr).Value) = 1 Then
                    sumAlic1 += CDbl(db1.Item(1, xr).Value)
                ElseIf Val(db1.Item(5, xr).Value) = 2 Then
                    sumIgual2 += CDbl(db1.Item(1, xr).Value) / nInmuebles
                ElseIf Val(db1.Item(5, xr).Value) = 3 Then
                    sumAlic3 += CDbl(db1.Item(1, xr).Value)
                ElseIf Val(db1.Item(5, xr).Value) = 4 Then
                    sumIgual4 += CDbl(db1.Item(1, xr).Value) / nInmuebles
                End If
            End If
        Next
        ' Credits are gathered only when the income total in lbltotie is positive.
        If CDbl(lbltotie.Text) > 0 Then
            xr = 0
            For xr = 0 To db1.Rows.Count - 1
                If Val(db1.Item(2, xr).Value) = 3 And Val(db1.Item(5, xr).Value) = idf Then abonoInd += CDbl(My_Formati(CDbl(db1.Item(1, xr).Value), decTot, 1))
            Next
        End If
        gastosTot = CDbl(lbltotgg.Text) + sumAlic1 + sumAlic3
        ingresosTot = CDbl(lbltotig.Text)
        admin = CDbl(lbladmin.Text)
        ' With lbltotgg 1000, tipo4 100, admin 100, lbltotig 200 and a share of 5, cuota = (1000 +
        ' 100 + 100 − 200) × 5 / 100 = 50. A direct charge of 10, an equal split of 300 over 10
        ' units (30) and a credit of 5 then give 50 + 10 + 30 − 5 = 85.
        cuota = (gastosTot + tipo4 + admin - ingresosTot) * alicu / 100
        Return cuota + cargoInd + sumIgual4 + sumIgual2 - abonoInd
    End Function

    ''' <summary>
    ''' Set by each GetReciboCompare call. Because "no receipt" and "lookup failed" both return
    ''' False, callers must read this flag right after the call, as PrepararRecibos does.
    ''' </summary>
    Private reciboCompareFallo As Boolean = False

    Public Function GetReciboCompare(ByVal Periodol As String, ByVal idinm As Integer) As Boolean
        reciboCompareFallo = False
        ' A failed connection is reported through the flag and the False result, and no query is
        ' run.
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then reciboCompareFallo = True : Return False
        MyData = New DataTable
        MyCommand.Connection = CoN
        ' Only period and unit are matched, so the set id plays no part in deciding whether the
        ' receipt exists.
        MyCommand.CommandText = "select frid FROM recibofinal where frperiodo='" & MySqlHelper.EscapeString(Periodol) & "' and fridinm=" & idinm & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                CN_Close(CoN)
                Return True
            End If
            CN_Close(CoN)
            Return False
        Catch ex As Exception
            reciboCompareFallo = True
            CN_Close(CoN)
            Return False
        End Try
    End Function

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles tlprintall.Click
        ' Printing and exporting are offered only for a Cerrado period that has receipts listed.
        If lblstatus.Text <> "Cerrado" Then Exit Sub
        If DbRecibos.RowCount = 0 Then Exit Sub
        Imprimirtodos(0, True)
    End Sub

    Private Sub tlexportall_Click(sender As Object, e As EventArgs) Handles tlexportall.Click
        If lblstatus.Text <> "Cerrado" Then Exit Sub
        If DbRecibos.RowCount = 0 Then Exit Sub
        Dim Sim As New SaveFileDialog
        Sim.Title = "Exportar Informe "
        Sim.Filter = "Archivo de Excel (*.xls) |*.xls"
        ' Slashes in the period text become dashes so that it can be used in a file name.
        Sim.FileName = Replace("Recibos del Periodo " & lblmonth.Text, "/", "-")
        Try
            If Sim.ShowDialog() = DialogResult.OK Then
                If ExportarReporteS(DbRecibos, "Recibos del Periodo " & lblmonth.Text, Sim.FileName, "") = True Then
                    MsgBox("¡Exportado satisfactoriamente!", MsgBoxStyle.Information, "Exportar")
                Else
                    MsgBox("¡Imposible exportar información!", MsgBoxStyle.Exclamation, "Exportar")
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DbRecibos_Click(sender As Object, e As EventArgs) Handles DbRecibos.Click
        If DbRecibos.Rows.Count = 0 Then Exit Sub
        ' slrow1 keeps the selected receipt row for the view, print, send and PDF actions that
        ' Ichek2 enables.
        slrow1 = DbRecibos.CurrentRow.Index
        Ichek2()
    End Sub

    Private Sub DbRecibos_KeyDown(sender As Object, e As KeyEventArgs) Handles DbRecibos.KeyDown
        If DbRecibos.Rows.Count = 0 Then Exit Sub
        slrow1 = DbRecibos.CurrentRow.Index
        Ichek2()
    End Sub

    Private Sub Ichek2()
        If DbRecibos.Rows.Count = 0 Then Exit Sub
        tlsee1.Enabled = True
        tlprint1.Enabled = True
        tlsend1.Enabled = True
        tlpdf1.Enabled = True
    End Sub

    Public Sub Imprimirtodos(i As Int16, iNorma As Boolean)
        Dim Colum2() As Int32
        Dim wcol2() As Int32
        Dim ptxt2() As Int32
        Dim alx2() As Int32
        Dim fundr() As String
        Dim vpaso As New OpcionPrint

        ' Only mode 0 produces output; any other value of i does nothing.
        If i = 0 Then
            ' The arrays run in parallel with eight entries each: DbRecibos columns to print,
            ' their widths, text offsets, alignment flags with 1 on the last five, and empty
            ' backgrounds.
            Colum2 = {0, 1, 2, 5, 6, 7, 8, 9}
            wcol2 = {50, 150, 150, 100, 100, 100, 100, 100}
            ptxt2 = {0, 55, 155, 155, 105, 105, 105, 105}
            alx2 = {0, 0, 0, 1, 1, 1, 1, 1}
            fundr = {"",
                     "",
                     "",
                     "",
                     "", "", "", ""}
            ' gapf2 holds eight zero entries, matching the eight printed columns.
            Dim gapf2(7) As Integer
            vpaso.MadeReportPrinted(iNorma, Me.DbRecibos, Me.DbRecibos.RowCount - 1, "Recibos del Periodo " & lblmonth.Text, NombreCjto.ToString, 7, 8, False, Colum2, wcol2, ptxt2, alx2, fundr, gapf2, 0, True)
        End If
    End Sub

End Class
