''' <summary>
''' Fondos del conjunto lblidcjto (ifondos). Tipo 1: porcentaje de los gastos (fvalorpor); tipo 2:
''' cuota fija (fcuota); facumulado es el saldo del fondo.
''' </summary>
Public Class fondos
    Dim Toacc As Int16 'Variable tipo de accion en edicion (0=nuevo, 1=editar)

    Private Sub fondos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        Label4.Text = "Acumulado " & Mone.ToString
        cmbtipo.Items.Clear()
        cmbtipo.Items.Add("Porcentaje de Gastos")
        cmbtipo.Items.Add("Cuota Fija")
        ListarFondos()
    End Sub

    Private Sub fondos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Fondos_block(ByVal truep As Boolean)
        txtdescribe.ReadOnly = truep
        txtvalor.ReadOnly = truep
        txtacumulado.ReadOnly = truep
        cmbtipo.Enabled = Not truep
        db1.Enabled = truep
    End Sub

    Private Sub ListarFondos()
        db1.Columns.Clear()
        db1.Columns.Add("fidfondo", "ID")
        db1.Columns.Add("fdescribe", "Descripción")
        db1.Columns.Add("ftipofondo", "Tipo")
        db1.Columns.Add("fvalor", "Porcentaje / Cuota")
        db1.Columns.Add("facumulado", "Acumulado " & Mone.ToString)
        db1.Columns(0).Width = 50
        db1.Columns(1).Width = 220
        db1.Columns(2).Width = 130
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@cjto", Val(lblidcjto.Text))
        MyCommand.CommandText = "select fidfondo,fdescribe,ftipofondo,fvalorpor,fcuota,facumulado from ifondos where fidcojto=@cjto order by fdescribe asc;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            For Each fila As DataRow In MyData.Rows
                Dim tipo As Integer = Val(fila("ftipofondo").ToString)
                ' Como al cobrar: los tipos 1 y 3 son porcentaje, los demás cuota fija.
                Dim valor As String = If(tipo = 1 Or tipo = 3, fila("fvalorpor").ToString, fila("fcuota").ToString)
                db1.Rows.Add(fila("fidfondo").ToString, fila("fdescribe").ToString, cmbtipo.Items(If(tipo = 1 Or tipo = 3, 0, 1)),
                             My_Formati(Reemplazardecimales(valor), decTot, 1), My_Formati(Reemplazardecimales(fila("facumulado").ToString), decTot, 1))
            Next
        Catch ex As Exception
        End Try
        MyCommand.Parameters.Clear()
        CN_Close(CoN)
        Mi_CargaFondo(db1.CurrentRow)
    End Sub

    Private Sub Mi_CargaFondo(ByVal fila As DataGridViewRow)
        If fila Is Nothing Then
            txtidfondo.Text = "0"
            txtdescribe.Text = ""
            cmbtipo.SelectedIndex = -1
            txtvalor.Text = "0"
            txtacumulado.Text = "0"
        Else
            txtidfondo.Text = fila.Cells(0).Value
            txtdescribe.Text = fila.Cells(1).Value
            cmbtipo.Text = fila.Cells(2).Value
            txtvalor.Text = CDbl(fila.Cells(3).Value)
            txtacumulado.Text = CDbl(fila.Cells(4).Value)
        End If
    End Sub

    Private Function EjecutaFondo(ByVal sql As String, ByVal valores As Object()) As Boolean
        Return EjecutarConValores(sql, valores, "Fondos") >= 0
    End Function

    Private Sub cmdsalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalvar.Click
        If txtdescribe.Text = "" Then
            MsgBox("¡Es necesaria la Descripción del Fondo!", MsgBoxStyle.Exclamation, "Fondos")
            txtdescribe.Focus() : Exit Sub
        End If
        If cmbtipo.SelectedIndex < 0 Then
            MsgBox("¡Es necesario escoger el tipo de Fondo!", MsgBoxStyle.Exclamation, "Fondos")
            cmbtipo.Focus() : Exit Sub
        End If
        If Not IsNumeric(txtvalor.Text) Then
            MsgBox("¡El valor del Fondo es incorrecto!", MsgBoxStyle.Exclamation, "Valor incorrecto")
            txtvalor.Focus() : Exit Sub
        End If
        If Not IsNumeric(txtacumulado.Text) Then txtacumulado.Text = 0
        Dim tipo As Integer = cmbtipo.SelectedIndex + 1
        Dim valor As Double = CDbl(txtvalor.Text)
        Dim datos As Object() = {Val(lblidcjto.Text), txtdescribe.Text, tipo, If(tipo = 1, valor, 0), If(tipo = 2, valor, 0), CDbl(txtacumulado.Text), Val(txtidfondo.Text)}
        If Toacc = 0 Then
            If Not EjecutaFondo("insert into ifondos(fidcojto,fdescribe,ftipofondo,fvalorpor,fcuota,facumulado) values(@p0,@p1,@p2,@p3,@p4,@p5);", datos) Then Exit Sub
            MsgBox("¡Fondo Creado Satisfactoriamente!", MsgBoxStyle.Information, "Fondos")
        Else
            If Not EjecutaFondo("update ifondos set fdescribe=@p1,ftipofondo=@p2,fvalorpor=@p3,fcuota=@p4,facumulado=@p5 where fidfondo=@p6;", datos) Then Exit Sub
            MsgBox("¡Fondo Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Fondos")
        End If
        Fondos_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        ListarFondos()
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Fondos_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        Toacc = 0
    End Sub

    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        If cmdsalvar.Enabled Then Exit Sub
        Mi_CargaFondo(Nothing)
        Fondos_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 0
        txtdescribe.Focus()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidfondo.Text) = 0 Then Exit Sub
        HRespA = False
        Seguro(15, "Modificar Fondo: " & txtdescribe.Text)
        If Not HRespA Then Exit Sub
        Fondos_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 1
        txtdescribe.Focus()
    End Sub

    Private Sub cmdkill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdkill.Click
        If cmdsalvar.Enabled Then Exit Sub
        If Val(txtidfondo.Text) = 0 Then Exit Sub
        If MsgBox("¿Desea Eliminar este Fondo (" & txtdescribe.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Fondos") = vbNo Then Exit Sub
        HRespA = False
        Seguro(16, "Eliminar Fondo " & txtdescribe.Text)
        If Not HRespA Then Exit Sub
        If Not EjecutaFondo("delete from ifondos where fidfondo=@p0;", {Val(txtidfondo.Text)}) Then Exit Sub
        Mi_CargaFondo(Nothing)
        ListarFondos()
    End Sub

    Private Sub db1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles db1.SelectionChanged
        If db1.Enabled And db1.CurrentRow IsNot Nothing Then Mi_CargaFondo(db1.CurrentRow)
    End Sub

    Private Sub cmdexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexit.Click
        Me.Close()
    End Sub
End Class
