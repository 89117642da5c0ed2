Imports MySql.Data.MySqlClient

Public Class EspaciosAl
    Dim toacc As Integer '0=nuevo, 1=modificar
    Dim slrow As Integer

    Private Sub EspaciosAl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label17.BackColor = MyColorDordaBex
        Me.Location = New Point(2, 2)
        ListarEspacios()
    End Sub

    Private Sub EspaciosAl_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub lblaccion_TextChanged(sender As Object, e As EventArgs) Handles lblaccion.TextChanged
        ' ContratosAct may ask for a space while this form is already open from Main.
        If Me.Visible Then ListarEspacios()
    End Sub

    ''' <summary>
    ''' Spaces of the active complex; when picking for a contract (lblaccion = 1) only free ones.
    ''' </summary>
    Private Sub ListarEspacios()
        cmdescoger.Visible = (Val(lblaccion.Text) = 1)
        db1.Columns.Clear()
        db1.Columns.Add(0, "ID")
        db1.Columns.Add(1, "Espacio")
        db1.Columns.Add(2, "Dimensión")
        db1.Columns.Add(3, "Status")
        db1.Columns.Add(4, "Inquilino")
        db1.Columns.Add(5, "Vence")
        db1.Columns(0).Width = 50
        db1.Columns(1).Width = 200
        db1.Columns(4).Width = 200
        Mi_CargaEspacio(-1)
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Exit Sub
        Try
            Dim sql As String = "select eidesp,enameesp,edimension,estatus,enombreinqui,efechavence from espacios where eidcjto=@cjto"
            If Val(lblaccion.Text) = 1 Then sql &= " and estatus=0"
            Dim cmd As New MySqlCommand(sql & " order by enameesp;", CoN)
            cmd.Parameters.AddWithValue("@cjto", IdCjtoActual)
            Dim tabla As New DataTable
            Dim adap As New MySqlDataAdapter(cmd)
            adap.Fill(tabla)
            For Each r As DataRow In tabla.Rows
                db1.Rows.Add(r("eidesp").ToString, r("enameesp").ToString, r("edimension").ToString, If(Val(r("estatus").ToString) = 1, "Alquilado", "Libre"), r("enombreinqui").ToString, r("efechavence").ToString)
            Next
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
        End Try
        If db1.RowCount > 0 Then Mi_CargaEspacio(0)
    End Sub

    ''' <summary>
    ''' Shows grid row fila in the fields; -1 clears them.
    ''' </summary>
    Private Sub Mi_CargaEspacio(ByVal fila As Integer)
        slrow = fila
        lblconjunto.Text = NombreCjto.ToString
        If fila < 0 Then
            lblidesp.Text = 0
            txtnombre.Text = ""
            txtdimension.Text = ""
            lblstatus.Text = "Libre"
        Else
            lblidesp.Text = db1.Item(0, fila).Value
            txtnombre.Text = db1.Item(1, fila).Value
            txtdimension.Text = db1.Item(2, fila).Value
            lblstatus.Text = db1.Item(3, fila).Value
        End If
    End Sub

    Private Sub Espacios_block(ByVal truep As Boolean)
        txtnombre.ReadOnly = truep
        txtdimension.ReadOnly = truep
        db1.Enabled = truep
        cmdsalvar.Enabled = Not truep
        cmdcancel.Enabled = Not truep
    End Sub

    Private Function GrabarEspacio(ByVal sql As String) As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        Try
            Dim cmd As New MySqlCommand(sql, CoN)
            cmd.Parameters.AddWithValue("@nombre", Trim(txtnombre.Text))
            cmd.Parameters.AddWithValue("@dimension", Trim(txtdimension.Text))
            cmd.Parameters.AddWithValue("@cjto", IdCjtoActual)
            cmd.Parameters.AddWithValue("@nombrecjto", NombreCjto.ToString)
            cmd.Parameters.AddWithValue("@id", Val(lblidesp.Text))
            cmd.ExecuteNonQuery()
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try
    End Function

    Private Sub cmdnew_Click(sender As Object, e As EventArgs) Handles cmdnew.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        Mi_CargaEspacio(-1)
        Espacios_block(False)
        toacc = 0
        txtnombre.Focus()
    End Sub

    Private Sub cmdedit_Click(sender As Object, e As EventArgs) Handles cmdedit.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(lblidesp.Text) = 0 Then Exit Sub
        HRespA = False
        Seguro(22, "Modificar Espacio: " & lblidesp.Text & "," & txtnombre.Text)
        If HRespA = False Then Exit Sub
        Espacios_block(False)
        toacc = 1
        txtnombre.Focus()
    End Sub

    Private Sub cmdsalvar_Click(sender As Object, e As EventArgs) Handles cmdsalvar.Click
        If Trim(txtnombre.Text) = "" Then
            MsgBox("¡Debe escribir el nombre del Espacio!", MsgBoxStyle.Exclamation, "Falta el nombre")
            txtnombre.Focus()
            Exit Sub
        End If
        Dim sql As String = "insert into espacios(enameesp,edimension,eidcjto,enamecjto) values(@nombre,@dimension,@cjto,@nombrecjto);"
        If toacc = 1 Then sql = "update espacios set enameesp=@nombre,edimension=@dimension where eidesp=@id;"
        If GrabarEspacio(sql) Then
            MsgBox("¡Espacio Guardado Satisfactoriamente!", MsgBoxStyle.Information, "Espacios")
            Espacios_block(True)
            ListarEspacios()
        Else
            MsgBox("¡Petición no realizada!", MsgBoxStyle.Exclamation, "Error al Guardar")
        End If
    End Sub

    Private Sub cmdcancel_Click(sender As Object, e As EventArgs) Handles cmdcancel.Click
        Espacios_block(True)
        ListarEspacios()
    End Sub

    Private Sub cmdkill_Click(sender As Object, e As EventArgs) Handles cmdkill.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(lblidesp.Text) = 0 Then Exit Sub
        If lblstatus.Text = "Alquilado" Then
            MsgBox("¡No puede eliminar un Espacio con un Contrato vigente!", MsgBoxStyle.Exclamation, "Espacio Alquilado")
            Exit Sub
        End If
        If MsgBox("¿Desea Eliminar este Espacio (" & txtnombre.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Espacios") = MsgBoxResult.No Then Exit Sub
        HRespA = False
        Seguro(23, "Eliminar Espacio " & lblidesp.Text & "," & txtnombre.Text)
        If HRespA = False Then Exit Sub
        If GrabarEspacio("delete from espacios where eidesp=@id;") Then
            MsgBox("¡Espacio Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Espacios")
            ListarEspacios()
        Else
            MsgBox("¡Petición no realizada!", MsgBoxStyle.Exclamation, "Error al Eliminar")
        End If
    End Sub

    Private Sub cmdescoger_Click(sender As Object, e As EventArgs) Handles cmdescoger.Click
        If Val(lblaccion.Text) <> 1 Or Val(lblidesp.Text) = 0 Or cmdsalvar.Enabled Then Exit Sub
        ContratosAct.Get_DataEspacios(Val(lblidesp.Text))
        Me.Close()
    End Sub

    Private Sub cmdexit_Click(sender As Object, e As EventArgs) Handles cmdexit.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        Me.Close()
    End Sub

    Private Sub db1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellClick
        If e.RowIndex >= 0 Then Mi_CargaEspacio(e.RowIndex)
    End Sub

    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        If db1.CurrentRow IsNot Nothing Then Mi_CargaEspacio(db1.CurrentRow.Index)
    End Sub

    Private Sub db1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellDoubleClick
        If e.RowIndex >= 0 Then cmdescoger.PerformClick()
    End Sub

    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If e.KeyChar = Chr(13) Then cmdescoger.PerformClick()
    End Sub

    Private Sub txtnombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnombre.KeyPress
        If e.KeyChar = Chr(13) Then txtdimension.Focus()
    End Sub

    Private Sub txtdimension_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdimension.KeyPress
        If e.KeyChar = Chr(13) Then ToolStrip1.Focus()
    End Sub
End Class
