Imports MySql.Data.MySqlClient

''' <summary>
''' Conceptos de los recibos (tipegastos) por categoría (tivinc, nombrada por TitulCat).
''' Recibos recarga su lista de conceptos al cerrarse este diálogo.
''' </summary>
Public Class model
    Dim Categorias() As Integer = {0, 1, 91, 2, 3, 4, 5}

    Private Sub model_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbcategoria.Items.Clear()
        For Each c As Integer In Categorias
            cmbcategoria.Items.Add(TitulCat(c))
        Next
        cmbcategoria.SelectedIndex = 0
    End Sub

    Private Sub model_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub cmbcategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbcategoria.SelectedIndexChanged
        ListarConceptos()
    End Sub

    Friend Sub ListarConceptos()
        txtconcepto.Text = ""
        db1.DataSource = Nothing
        If cmbcategoria.SelectedIndex < 0 Then Exit Sub
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Sub
        Try
            Dim lista As New DataTable : MyCommand.Connection = CoN
            MyCommand.CommandText = "select tiid,tidesc from tipegastos where tivinc=@tivinc order by tidesc asc;"
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@tivinc", Categorias(cmbcategoria.SelectedIndex))
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(lista)
            CN_Close(CoN)
            db1.DataSource = lista
            db1.Columns("tiid").Visible = False
            db1.Columns("tidesc").HeaderText = "Concepto"
            db1.Columns("tidesc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            CN_Close(CoN)
        End Try
        MyCommand.Parameters.Clear()
    End Sub

    Private Function Guardar(ByVal sql As String, ByVal tiid As Integer) As Boolean
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Return False
        Try
            MyCommand.Connection = CoN
            MyCommand.CommandText = sql
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@tidesc", Trim(txtconcepto.Text))
            MyCommand.Parameters.AddWithValue("@tivinc", Categorias(cmbcategoria.SelectedIndex))
            MyCommand.Parameters.AddWithValue("@tiid", tiid)
            MyCommand.ExecuteNonQuery()
            Guardar = True
        Catch ex As Exception
            Guardar = False
        End Try
        MyCommand.Parameters.Clear()
        CN_Close(CoN)
        ListarConceptos()
    End Function

    Private Function ConceptoSeleccionado() As Integer
        If db1.CurrentRow Is Nothing Then Return 0
        Return Val(db1.CurrentRow.Cells("tiid").Value.ToString)
    End Function

    Private Sub db1_SelectionChanged(sender As Object, e As EventArgs) Handles db1.SelectionChanged
        If db1.CurrentRow IsNot Nothing Then txtconcepto.Text = db1.CurrentRow.Cells("tidesc").Value.ToString
    End Sub

    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click
        If Trim(txtconcepto.Text) = "" Then
            MsgBox("Debe especificar el Concepto", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        End If
        If Not Guardar("insert into tipegastos(tidesc,tivinc) values(@tidesc,@tivinc);", 0) Then MsgBox("¡No se pudo agregar el Concepto!", MsgBoxStyle.Exclamation, "Conceptos")
    End Sub

    Private Sub btnrenombrar_Click(sender As Object, e As EventArgs) Handles btnrenombrar.Click
        If ConceptoSeleccionado() = 0 Then Exit Sub
        If Trim(txtconcepto.Text) = "" Then
            MsgBox("Debe especificar el Concepto", MsgBoxStyle.Exclamation, "Datos Incompletos") : Exit Sub
        End If
        If Not Guardar("update tipegastos set tidesc=@tidesc where tiid=@tiid;", ConceptoSeleccionado()) Then MsgBox("¡No se pudo cambiar el Concepto!", MsgBoxStyle.Exclamation, "Conceptos")
    End Sub

    Private Sub btneliminar_Click(sender As Object, e As EventArgs) Handles btneliminar.Click
        If ConceptoSeleccionado() = 0 Then Exit Sub
        If MsgBox("¿Desea Eliminar el Concepto " & db1.CurrentRow.Cells("tidesc").Value.ToString & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar Concepto") = MsgBoxResult.No Then Exit Sub
        If Not Guardar("delete from tipegastos where tiid=@tiid;", ConceptoSeleccionado()) Then MsgBox("¡No se pudo eliminar el Concepto!", MsgBoxStyle.Exclamation, "Conceptos")
    End Sub

    Private Sub btnsalir_Click(sender As Object, e As EventArgs) Handles btnsalir.Click
        Me.Close()
    End Sub
End Class
