''' <summary>
''' Cuentas de gastos (tabla cucontable): listar, agregar, renombrar y eliminar. Se abre desde
''' gastos con "¡Personalizar la Cuenta!"; al cerrar, gastos recarga su lista de cuentas.
''' </summary>
Public Class CuentaCont

    Private Sub CuentaCont_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListarCuentas()
    End Sub

    Private Sub CuentaCont_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        gastos.ListadodeCuentas()
        Me.Dispose()
    End Sub

    Friend Sub ListarCuentas()
        db1.Rows.Clear()
        db1.Columns.Clear()
        db1.Columns.Add("ccid", "ID")
        db1.Columns.Add("ccdescribe", "Cuenta")
        db1.Columns.Add("ccfecha", "Fecha")
        db1.Columns(1).Width = 250
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        Try
            Dim tabla As New DataTable
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            MyCommand.CommandText = "select ccid, ccdescribe, ccfecha from cucontable order by ccdescribe asc;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(tabla)
            CN_Close(CoN)
            For Each r As DataRow In tabla.Rows
                db1.Rows.Add(r("ccid"), r("ccdescribe").ToString.ToUpper, r("ccfecha"))
            Next
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub

    Private Function EjecutaCuenta(ByVal sql As String, ByVal valores As Object()) As Boolean
        Return EjecutarConValores(sql, valores, "Cuentas de Gastos") >= 0
    End Function

    Private Function IdElegido() As Integer
        If db1.CurrentRow Is Nothing Then Return 0
        Return Val(db1.CurrentRow.Cells(0).Value)
    End Function

    Private Sub db1_SelectionChanged(sender As Object, e As EventArgs) Handles db1.SelectionChanged
        If db1.CurrentRow IsNot Nothing Then txtdescribe.Text = db1.CurrentRow.Cells(1).Value
    End Sub

    Private Function DescripcionValida() As Boolean
        If Trim(txtdescribe.Text).Length < 3 Then
            MsgBox("¡Especifique la Descripción de la Cuenta!", MsgBoxStyle.Exclamation, "Cuentas de Gastos")
            txtdescribe.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub cmdnew_Click(sender As Object, e As EventArgs) Handles cmdnew.Click
        If Not DescripcionValida() Then Exit Sub
        If EjecutaCuenta("insert into cucontable(ccdescribe, ccsub, ccfecha) values(@p0, 0, @p1);", New Object() {Trim(txtdescribe.Text), Main.lblfecaja.Text}) Then ListarCuentas()
    End Sub

    Private Sub cmdedit_Click(sender As Object, e As EventArgs) Handles cmdedit.Click
        If IdElegido() = 0 OrElse Not DescripcionValida() Then Exit Sub
        If EjecutaCuenta("update cucontable set ccdescribe=@p0 where ccid=@p1;", New Object() {Trim(txtdescribe.Text), IdElegido()}) Then ListarCuentas()
    End Sub

    Private Sub cmdkill_Click(sender As Object, e As EventArgs) Handles cmdkill.Click
        If IdElegido() = 0 Then Exit Sub
        If MsgBox("¿Desea Eliminar la Cuenta " & db1.CurrentRow.Cells(1).Value & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Cuentas de Gastos") = vbNo Then Exit Sub
        If EjecutaCuenta("delete from cucontable where ccid=@p0;", New Object() {IdElegido()}) Then ListarCuentas()
    End Sub

    Private Sub cmdexit_Click(sender As Object, e As EventArgs) Handles cmdexit.Click
        Me.Close()
    End Sub
End Class
