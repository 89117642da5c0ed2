' Builds an administrative balance for one condominium group, whose id is read from lblidconjunto,
' into the grid db1, then totals it, prints it or exports it. preparartodo resets the grid and
' calls the LLenar methods in a fixed order, and that order is the row order. Each LLenar method
' connects through ConectaLe, fills the shared MyData through MyAdapter and MyCommand, closes CoN
' and appends its rows. SumaTodo then adds up columns 1 and 2 into lbla and lblb. Printing and
' exporting read those labels, so they show the totals from the last refresh.
Imports ComEspInteinerCmXL5st
Public Class BalanceEmpresa

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        SalirToolStripMenuItem.PerformClick()
    End Sub
    Dim slrow As Integer
    Private Sub BalanceEmpresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The date comes from the Main form's label and is only used in the report and export
        ' titles.
        LFECHA.Text = Main.lblfecaja.Text
        preparartodo()

        Me.Location = New Point(4, 8)
    End Sub

    ''' <summary>
    ''' The columns and rows are cleared before refilling, so the refresh button can call this again
    ''' without duplicating rows. A fill method whose connection or query fails adds no row and
    ''' raises no message, so the balance simply lacks that line.
    ''' </summary>
    Public Sub preparartodo()
        db1.Columns.Clear()
        db1.Columns.Add(0, "Descripción")
        ' The header text appends Mone, and the footer labels and row descriptions below do the
        ' same.
        db1.Columns.Add(1, "Total A " + Mone.ToString)
        db1.Columns.Add(2, "Total B " + Mone.ToString)
        db1.Columns.Add(3, "Extras")

        db1.Rows.Clear()

        db1.Columns.Item(0).Width = 340
        db1.Columns.Item(1).Width = 120
        db1.Columns.Item(2).Width = 120
        db1.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        db1.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Label1.Text = "Total A " + Mone.ToString
        Label2.Text = "Total B " + Mone.ToString
        ' The labels are reset before the fills so that a failed refresh never leaves old totals
        ' showing; SumaTodo overwrites them afterwards.
        lbla.Text = 0
        lblb.Text = 0

        LLenarEfectivo()
        LLenarBancos()
        LLenarRecibosCondominiosPCobrar()
        LLenarRecibosContratosPCobrar()
        LLenarFondos()
        LLenarCuentasPpProveedores()

        ' This must run last because it sums whatever rows are in the grid at that moment.
        SumaTodo()
    End Sub

    ''' <summary>
    ''' Takes three balances from the first conjunto row. With no matching row it still adds all
    ''' three rows, each with 0. Each value goes in column A, with 0 in column B.
    ''' </summary>
    Public Sub LLenarEfectivo()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub

        MyData = New DataTable
        MyCommand.Connection = CoN
        ' Val turns non-numeric label text into 0, so the query then filters on cjid=0.
        MyCommand.CommandText = "select cjsaldoefec,cjsaldotrmoney,cjsaldocards FROM conjunto where cjid=" + CStr(Val(lblidconjunto.Text)) + ";"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Dim saldo, saldo2, saldo3 As Double
            saldo = 0 : saldo2 = 0 : saldo3 = 0
            If MyData.Rows.Count > 0 Then
                saldo = Reemplazardecimales(MyData.Rows.Item(0).Item("cjsaldoefec").ToString)
                saldo2 = Reemplazardecimales(MyData.Rows.Item(0).Item("cjsaldotrmoney").ToString)
                saldo3 = Reemplazardecimales(MyData.Rows.Item(0).Item("cjsaldocards").ToString)
            End If
            CN_Close(CoN)
            ' The fourth cell holds a row-kind code (E1, E2, E3 here); GetSaldoEfectivoReal tells
            ' cash balances apart by the same E2/E3 codes.
            db1.Rows.Add("Efectivo " + Mone.ToString, My_Formati(saldo, decTot, 1), My_Formati(0, decTot, 1), "E1")
            db1.Rows.Add("Otras Monedas ", My_Formati(saldo2, decTot, 1), My_Formati(0, decTot, 1), "E2")
            db1.Rows.Add("Tarjetas " + Mone.ToString, My_Formati(saldo3, decTot, 1), My_Formati(0, decTot, 1), "E3")
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up btotal over every bank of the group into a single row. For example, two banks
    ''' holding 100 and 250.5 give "Bancos - (2 Cuentas Vinculadas)" with 350.5 in column A. With no
    ''' banks the row still appears, with a count of 0 and a total of 0.
    ''' </summary>
    Public Sub LLenarBancos()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select bid, btotal from banco where bidcjto=" + CStr(Val(lblidconjunto.Text)) + ";"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Dim total As Double = 0
            If MyData.Rows.Count > 0 Then
                For o As Integer = 0 To MyData.Rows.Count - 1
                    total += Reemplazardecimales(MyData.Rows.Item(o).Item("btotal").ToString)
                Next
            End If
            CN_Close(CoN)
            db1.Rows.Add("Bancos - (" + CStr(MyData.Rows.Count) + " Cuentas Vinculadas) " + Mone.ToString, My_Formati(total, decTot, 1), My_Formati(0, decTot, 1), "B")
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Only receipts paid for less than their total count. A receipt of 500 with 200 paid adds 300
    ''' and raises the count by one, while an overpaid receipt is ignored rather than subtracting
    ''' from the total.
    ''' </summary>
    Public Sub LLenarRecibosCondominiosPCobrar()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select frtotal,frtotpagado from recibofinal where frcjto=" + CStr(Val(lblidconjunto.Text)) + ";"
        Dim total As Double
        ' Because cant is a local, it starts at 0 on every call.
        Dim cant As Integer
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            total = 0
            If MyData.Rows.Count > 0 Then
                For p As Integer = 0 To MyData.Rows.Count - 1
                    Dim monto As Double = Reemplazardecimales(MyData.Rows.Item(p).Item("frtotal").ToString.ToUpper)
                    Dim pagado As Double = Reemplazardecimales(MyData.Rows.Item(p).Item("frtotpagado").ToString.ToUpper)
                    Dim dif As Double = monto - pagado
                    If pagado < monto Then
                        cant += 1
                        total += dif
                    End If
                Next
            End If
            CN_Close(CoN)
            db1.Rows.Add("Recibos de Condominio por Cobrar de (" + CStr(cant) + " Inmuebles) " + Mone.ToString, My_Formati(total, decTot, 1), My_Formati(0, decTot, 1), "RCPC")
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same unpaid-balance rule as the condominium receipts, applied to hcuotas rows;
    ''' the result is one row in column A.
    ''' </summary>
    Public Sub LLenarRecibosContratosPCobrar()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select hmonto,hpagado from hcuotas where hconst=" + CStr(Val(lblidconjunto.Text)) + ";"
        Dim total As Double
        Dim cant As Integer
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            total = 0
            If MyData.Rows.Count > 0 Then
                For p As Integer = 0 To MyData.Rows.Count - 1
                    Dim monto As Double = Reemplazardecimales(MyData.Rows.Item(p).Item("hmonto").ToString.ToUpper)
                    Dim pagado As Double = Reemplazardecimales(MyData.Rows.Item(p).Item("hpagado").ToString.ToUpper)
                    Dim dif As Double = monto - pagado
                    If pagado < monto Then
                        cant += 1
                        total += dif
                    End If
                Next
            End If
            CN_Close(CoN)
            db1.Rows.Add("Recibos de Alquiler de espacios por Cobrar de (" + CStr(cant) + " Contratos) " + Mone.ToString, My_Formati(total, decTot, 1), My_Formati(0, decTot, 1), "RCNPC")
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' The query already keeps only documents where the paid amount is below the total, and the
    ''' loop repeats that test on the parsed values. The result goes into column B, unlike every
    ''' other row, so lblb ends up holding the payables total.
    ''' </summary>
    Public Sub LLenarCuentasPpProveedores()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub

        MyData = New DataTable
        MyCommand.Connection = CoN
        ' The ordering does not affect the sum or the count.
        MyCommand.CommandText = "select gbtotalgen,gpagado from listagastos where gidcjto=" + CStr(Val(lblidconjunto.Text)) + " and gpagado < gbtotalgen order by gfecha Desc;"
        Dim total As Double
        Dim cant As Integer
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            total = 0
            If MyData.Rows.Count > 0 Then
                For p As Integer = 0 To MyData.Rows.Count - 1
                    Dim monto As Double = Reemplazardecimales(MyData.Rows.Item(p).Item("gbtotalgen").ToString.ToUpper)
                    Dim pagado As Double = Reemplazardecimales(MyData.Rows.Item(p).Item("gpagado").ToString.ToUpper)
                    Dim dif As Double = monto - pagado
                    If pagado < monto Then
                        cant += 1
                        total += dif
                    End If
                Next
            End If
            CN_Close(CoN)
            db1.Rows.Add("Cuentas por Pagar a Proveedores de (" + CStr(cant) + " Documentos) " + Mone.ToString, My_Formati(0, decTot, 1), My_Formati(total, decTot, 1), "CPCAP")
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row for each fund with a positive accumulated amount and skips funds at zero or
    ''' below. The amount is written into the description text, while both numeric columns get 0, so
    ''' funds never change the SumaTodo totals.
    ''' </summary>
    Public Sub LLenarFondos()
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select fdescribe,facumulado from ifondos where fidcojto=" + CStr(Val(lblidconjunto.Text)) + ";"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then
                For i As Integer = 0 To MyData.Rows.Count - 1
                    Dim acumulado As Double = Reemplazardecimales(MyData.Rows.Item(i).Item("facumulado").ToString.ToUpper)
                    ' Rows are added inside the loop, so an exception partway through leaves the
                    ' funds that were already added in the grid.
                    If acumulado > 0 Then db1.Rows.Add("Fondo (" + MyData.Rows.Item(i).Item("fdescribe").ToString.ToUpper + ") Acumulado " + My_Formati(acumulado, decTot, 1) + " " + Mone.ToString, My_Formati(0, decTot, 1), My_Formati(0, decTot, 1), "FDX1")
                Next
            End If
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the sum of facumulado over every fund of group dinu. It returns 0 when the
    ''' connection fails, when dinu is 0, or when the query throws.
    ''' </summary>
    Private Function GetTotFondos(ByVal dinu As Integer) As Double
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return 0
        If dinu = 0 Then Return 0

        Try
            MyData = New DataTable
            MyCommand.Connection = CoN
            Dim total As Double
            Dim strwhere As String = ""
            strwhere = " where fidcojto=" + CStr(dinu) + ";"
            MyCommand.CommandText = "select fdescribe,facumulado from ifondos" + strwhere
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            total = 0
            If MyData.Rows.Count > 0 Then
                For f As Integer = 0 To MyData.Rows.Count - 1
                    total += Reemplazardecimales(MyData.Rows.Item(f).Item("facumulado").ToString)
                Next
            End If
            CN_Close(CoN)
            Return total
        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Cells that IsNumeric rejects are skipped, so text cells and any formatted value that does
    ''' not parse in the current culture add nothing. For example, column A values 100 and 350.5
    ''' make lbla show 450.5 in My_Formati form.
    ''' </summary>
    Friend Sub SumaTodo()
        Dim totala As Double = 0
        Dim totalb As Double = 0
        Dim i As Short
        For i = 0 To db1.Rows.Count - 1
            If IsNumeric(db1.Item(1, i).Value) Then totala += CDbl(db1.Item(1, i).Value)
            If IsNumeric(db1.Item(2, i).Value) Then totalb += CDbl(db1.Item(2, i).Value)
        Next
        lbla.Text = My_Formati(totala, decTot, 1)
        lblb.Text = My_Formati(totalb, decTot, 1)
    End Sub

    Private previusvalue As Double = 0
    ''' <summary>
    ''' Printing is skipped on an empty grid; only layout 0 exists, used in normal mode.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        If db1.Rows.Count = 0 Then Exit Sub
        imprimirtodos(0, True)
    End Sub
    ''' <summary>
    ''' Only i = 0 builds a report; any other value prints nothing.
    ''' </summary>
    Sub imprimirtodos(ByVal i As Short, ByVal iNorma As Boolean)
        Dim _Serie As String = "", noenca As Boolean = False
        Dim _col, _Ancho, _Alinea, _Estilo As Integer()
        Dim _Pie As String() = Nothing
        Dim _ancletras As Integer() = Nothing

        Dim imp As New OpcionPrint
        If (i = 0) Then
            ' Prints the description and the two total columns and leaves out the Extras code
            ' column. The footer copies lbla and lblb, so it shows whatever SumaTodo last
            ' computed.
            _col = {0, 1, 2}
            _Ancho = {400, 130, 130}
            _Alinea = {0, 400, 130}
            _Estilo = {0, 1, 1}
            _Pie = {"Totales " + Mone.ToString, lbla.Text, lblb.Text}
            _ancletras = {130, 400, 130}
            imp.MadeReportPrinted(iNorma, db1, db1.Rows.Count - 1, "BALANCE ADMINISTRATIVO AL " + LFECHA.Text, _Serie, 6, 7, noenca, _col, _Ancho, _Alinea, _Estilo, _Pie, _ancletras, 0, False)
        End If

    End Sub
    ''' <summary>
    ''' Export is skipped on an empty grid. The dialog offers .xls or tab-delimited .txt, and the
    ''' chosen path is passed on to ExportarReporteS.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        If db1.Rows.Count = 0 Then Exit Sub
        Dim R As New SaveFileDialog
        R.Title = "Exportar Balance Administrativo "
        R.Filter = "Archivo de Excel (*.xls) |*.xls" + "| Archivo de texto delimitado por tabulaciones " + "(*.txt) |*.txt"
        Try
            If R.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The footer is tab-separated to match the exported columns. Any exception here is
                ' shown to the user in a message.
                If ExportarReporteS(db1, "BALANCE ADMINISTRATIVO AL " + LFECHA.Text, R.FileName, vbNewLine + "Totales " + Mone.ToString + vbTab + lbla.Text + vbTab + lblb.Text) Then MsgBox("¡Exportado satisfactoriamente!", vbInformation, "Exportar") Else MsgBox("Imposible Exportar archivo", vbExclamation, "No Encontrado")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Exportar")
        End Try
    End Sub

    ''' <summary>
    ''' Reads only the first row of diario1, with no filter. The code "E2" returns othervalueone and
    ''' "E3" returns othervaluetwo, while any other code, including "E1", returns cashvalue. On a
    ''' failed connection or query it returns 0.
    ''' </summary>
    Public Function GetSaldoEfectivoReal(ByVal ecod As String) As Double
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return 0

        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select cashvalue,othervalueone,othervaluetwo from diario1;"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Dim saldo, saldo2, saldo3 As Double
            saldo = 0 : saldo2 = 0 : saldo3 = 0
            If MyData.Rows.Count > 0 Then
                saldo = Reemplazardecimales(MyData.Rows.Item(0).Item("cashvalue").ToString)
                saldo2 = Reemplazardecimales(MyData.Rows.Item(0).Item("othervalueone").ToString)
                saldo3 = Reemplazardecimales(MyData.Rows.Item(0).Item("othervaluetwo").ToString)
            End If
            CN_Close(CoN)
            If ecod = "E2" Then Return saldo2
            If ecod = "E3" Then Return saldo3
            Return saldo
        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try
    End Function

    Private Sub txtsaldox_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' A period or comma is first swapped for the character built from Cambiadecimales' result.
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        Select Case e.KeyChar
            ' Digits, backspace, Enter, comma and period pass through; any other key is replaced
            ' with an empty character, so nothing is typed.
            Case "0" To "9", vbBack, Chr(13), ",", "."
            Case Else
                e.KeyChar = ""
        End Select
    End Sub

    ''' <summary>
    ''' Refresh rebuilds every column, row and total from the database.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        preparartodo()
    End Sub
End Class
