''' <summary>
''' Keeps tenant records in the inquilinos table through one form that switches between a read-only
''' view and an edit mode, marked by cmdsalvar being enabled. The new and edit handlers unlock the
''' fields and set Toacc. cmdsalvar_Click then validates, writes through EjecutaInquilino and
''' reloads the record with FindInquilinos, which fills the fields via Mi_CargaInquilinos and counts
''' linked contracts. Every query shares the connection, command, adapter and MyData table held
''' outside the class, and opens the connection with ConectaLe and closes it with CN_Close before
''' returning. Delete relies on the id and contract count left on the form by the last load.
''' </summary>
Public Class Inquilinos
    ''' <summary>
    ''' Read only by cmdsalvar_Click and txtrif_LostFocus; cmdcancel_Click puts it back to 0, so a
    ''' cancelled edit does not leave update mode armed.
    ''' </summary>
    Dim Toacc As Int16 'Variable tipo de accion en edicion (0=nuevo, 1=editar)
    Dim slrow As Integer
    Dim ItemsImpresos As Integer, maximoTotal As Integer
    Dim page1 As Integer
    Private Sub NuevoClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoClienteToolStripMenuItem.Click
        ' cmdsalvar being enabled means a new or edit action is already open, so the request is
        ' ignored rather than wiping unsaved input.
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        Dim respuesta As Integer
        respuesta = MsgBox("¿Desea crear un nuevo Inquilino?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Inquilinos")
        If respuesta = vbNo Then Exit Sub
        clientes_block(False)
        ' Clearing the fields also sets txtidinquil and lblidprop to 0, so the record starts with
        ' no id and no owner link until GetPropietario or a save fills them.
        Mi_CargaInquilinos(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 0 ' Inidica acción actual nuevo
        tab2.SelectTab(0)
        txtrif.Focus()
    End Sub
    ''' <summary>
    ''' Passing True locks every data field for viewing and False unlocks them for typing;
    ''' txtidinquil is not in the list and stays as it is.
    ''' </summary>
    Private Sub clientes_block(ByVal truep As Boolean)
        txtrif.ReadOnly = truep
        txtnombre.ReadOnly = truep
        txtcity.ReadOnly = truep
        txtestado.ReadOnly = truep
        txtdir.ReadOnly = truep
        txtmail.ReadOnly = truep
        txtphone.ReadOnly = truep
        TxtOtros.ReadOnly = truep
    End Sub


    ''' <summary>
    ''' Looks for an owner whose pcrif matches the input after dots and dashes are removed, e.g.
    ''' "J-12.345.678" becomes "J12345678". Only the first matching row is copied into the tenant
    ''' fields and lblidprop, and the result is True only then. An empty input skips everything and
    ''' returns the Boolean default, False.
    ''' </summary>
    Public Function GetPropietario(ByVal bfind As String) As Boolean
        If Not bfind = "" Then
            Dim dp As String
            bfind = Replace(Trim(bfind), ".", "")
            bfind = Replace(bfind, "-", "")
            If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
            MyData = New DataTable
            MyCommand.Connection = CoN
            dp = " where pcrif=@bfind"
            MyCommand.CommandText = "select * FROM propietarios" & dp & ";"
            MyCommand.Parameters.Clear()
            MyCommand.Parameters.AddWithValue("@bfind", bfind)
            MyAdapter.SelectCommand = MyCommand
            Try
                MyAdapter.Fill(MyData)
                ' Set before the row check so a lookup with no match leaves the owner link at 0
                ' while the other fields keep what was typed.
                lblidprop.Text = 0
                If MyData.Rows.Count > 0 Then ' existe 
                    lblidprop.Text = Val(MyData.Rows(0)("pcid").ToString)
                    txtnombre.Text = MyData.Rows(0)("pcnombre").ToString.ToUpper
                    txtcity.Text = MyData.Rows(0)("pccity").ToString
                    txtestado.Text = MyData.Rows(0)("pcestado").ToString
                    txtdir.Text = MyData.Rows(0)("pcdireccion").ToString
                    txtmail.Text = MyData.Rows(0)("pccorreo").ToString
                    txtphone.Text = MyData.Rows(0)("pctelefono").ToString
                    TxtOtros.Text = MyData.Rows(0)("pcotros").ToString
                    CN_Close(CoN)
                    Return True
                Else
                    CN_Close(CoN)
                    Return False
                End If
            Catch ex As Exception
                CN_Close(CoN)
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' buscaBy picks the column: 0 compares iid, 1 compares irif with its dashes stripped in SQL, 2
    ''' needs an exact name, 3 matches names that start with the text. Any other value leaves the
    ''' filter empty with no parameter, so every tenant is read and the first row is shown.
    ''' </summary>
    Friend Function FindInquilinos(ByVal bfind As String, ByVal buscaBy As Short) As Boolean
        If Not bfind = "" Then
            Dim dp As String
            bfind = Replace(Trim(bfind), ".", "")
            bfind = Replace(bfind, "-", "")
            If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
            MyData = New DataTable
            MyCommand.Connection = CoN
            MyCommand.Parameters.Clear()
            dp = ""
            If buscaBy = 0 Then 'por ID
                dp = " where iid =@bfind"
                MyCommand.Parameters.AddWithValue("@bfind", bfind)
            ElseIf buscaBy = 1 Then 'por RIF
                dp = " Where replace(irif,'-','') =@bfind"
                MyCommand.Parameters.AddWithValue("@bfind", bfind)
            ElseIf buscaBy = 2 Then 'por Nombre Exacto
                dp = " where inombre =@bfind"
                MyCommand.Parameters.AddWithValue("@bfind", bfind)
            ElseIf buscaBy = 3 Then 'por Nombre contenga
                dp = " where inombre like @bfind"
                ' The wildcard is only appended, so "ANA" becomes "ANA%" and matches "ANA PEREZ"
                ' but not "MARIANA".
                MyCommand.Parameters.AddWithValue("@bfind", bfind & "%")
            End If
            MyCommand.CommandText = "select * FROM inquilinos" & dp & ";"
            MyAdapter.SelectCommand = MyCommand
            Try
                MyAdapter.Fill(MyData)
                ' Clearing first means a failed search leaves an empty form with id 0, so edit and
                ' delete are refused until a record is found.
                Mi_CargaInquilinos(False)
                If Not MyData.Rows.Count > 0 Then ' no existe / es nuevo
                    CN_Close(CoN)
                    Return False
                Else
                    ' Must run before Get_ContratosVinculados, which replaces MyData with its own
                    ' result; reading row 0 afterwards would hit the contract table instead.
                    Mi_CargaInquilinos(True)
                    CN_Close(CoN)
                    ' The connection is closed first because Get_ContratosVinculados opens its
                    ' own; the count it returns is what the delete guard checks.
                    lblcontratos.Text = Get_ContratosVinculados(Val(txtidinquil.Text))
                    Return True
                End If
            Catch ex As Exception
                CN_Close(CoN)
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' True copies row 0 of the shared MyData, so a successful Fill must come right before it.
    ''' False resets every field, the owner id and the contract count to their empty values.
    ''' </summary>
    Private Sub Mi_CargaInquilinos(ByVal okfind As Boolean)
        If okfind = True Then
            txtidinquil.Text = Val(MyData.Rows(0)("iid").ToString)
            ' Dashes are removed for display so the shown identifier matches the form that save
            ' and search normalise to.
            txtrif.Text = Replace(MyData.Rows(0)("irif").ToString, "-", "")
            txtnombre.Text = MyData.Rows(0)("inombre").ToString.ToUpper
            lblidprop.Text = MyData.Rows(0)("icodprop").ToString.ToUpper
            txtcity.Text = MyData.Rows(0)("icity").ToString
            txtestado.Text = MyData.Rows(0)("iestado").ToString
            txtdir.Text = MyData.Rows(0)("idireccion").ToString
            txtmail.Text = MyData.Rows(0)("icorreo").ToString
            txtphone.Text = MyData.Rows(0)("itelefono").ToString
            TxtOtros.Text = MyData.Rows(0)("iotros").ToString
            lblfechareg.Text = MyData.Rows(0)("ifecha1").ToString
        Else
            txtidinquil.Text = "0"
            txtrif.Text = ""
            txtnombre.Text = ""
            lblidprop.Text = 0
            txtestado.Text = ""
            txtcity.Text = ""
            txtdir.Text = ""
            txtmail.Text = ""
            txtphone.Text = ""
            TxtOtros.Text = ""
            lblcontratos.Text = 0
            lblfechareg.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts the tenant contracts (atipoinq 0) in planalquila that point to this tenant; owner
    ''' contracts keep an owner id in the same column. The result is 0 when the
    ''' connection does not open or the query fails, and the delete guard reads 0 as no linked
    ''' contracts.
    ''' </summary>
    Friend Function Get_ContratosVinculados(ByVal bfind As Integer) As Integer
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return 0
        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim Conta As Integer = 0
        Dim i As String = " where atipoinq=0 and aidinqui=" & Val(bfind) & ""
        MyCommand.CommandText = "select acontid FROM planalquila" & i & ";"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            Conta = MyData.Rows.Count
            CN_Close(CoN)
            Return Conta
        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try
    End Function

    Private Sub cmdsalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalvar.Click
        ' Name is checked before the identifier, so with both empty only the name warning is
        ' shown.
        If txtnombre.Text = "" Then
            MsgBox("¡Es necesario un Nombre de Inquilino!", MsgBoxStyle.Exclamation, "Inquilino")
            txtnombre.Focus() : Exit Sub
        ElseIf txtrif.Text = "" Then
            MsgBox("¡Es necesario un Numero de Identificación / " & IDpais.ToString & "!", MsgBoxStyle.Exclamation, "Inquilino")
            txtrif.Focus() : Exit Sub
        End If
        ' Dots and dashes are stripped before writing, so "V-12.345" is stored as "V12345" and the
        ' reload by identifier below finds it.
        txtrif.Text = Replace(Trim(txtrif.Text), ".", "")
        txtrif.Text = Replace(Trim(txtrif.Text), "-", "")
        If Toacc = 0 Then 'Nuevo
            ' Apostrophes in text become an acute accent and are dropped from the email. ideuda
            ' and the other balance columns start at 0, and ifecha1 takes the date shown on the
            ' main form. The values bind by position to @p0 through @p9.
            If EjecutaInquilino("insert into inquilinos(irif,inombre,icodprop,icity,iestado,idireccion,icorreo,itelefono,iotros,ideuda,ipagado,iacuerdo,iultima1,iultima2,iultima3,ifecha1,ifecha2,ifecha3,ifecha4,ivalor) values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,0,0,0,0,0,0,@p9,'','','',0);", New Object() {Replace(txtrif.Text, "'", "´"), Replace(txtnombre.Text.ToUpper, "'", "´"), Val(lblidprop.Text), Replace(txtcity.Text, "'", "´"), Replace(txtestado.Text, "'", "´"), Replace(txtdir.Text, "'", "´"), Replace(txtmail.Text, "'", ""), Replace(txtphone.Text, "'", "´"), Replace(TxtOtros.Text, "'", "´"), Main.lblfecaja.Text}) Then
                MsgBox("¡Inquilino Creado Satisfactoriamente!", MsgBoxStyle.Information, "Inquilinos")
                ' The insert does not return the new iid, so the record is reloaded by identifier
                ' to fill txtidinquil and lock in the new row.
                FindInquilinos(txtrif.Text, 1)
            Else : Exit Sub
            End If
        ElseIf Toacc = 1 Then 'Modificar 
            If EjecutaInquilino("Update Inquilinos Set irif=@p0,inombre =@p1,icodprop=@p2,icity=@p3,iestado=@p4,idireccion =@p5,icorreo =@p6,itelefono =@p7,iotros=@p8 where iid=@p9;", New Object() {Replace(txtrif.Text, "'", "´"), Replace(txtnombre.Text, "'", "´"), Val(lblidprop.Text), Replace(txtcity.Text, "'", "´"), Replace(txtestado.Text, "'", "´"), Replace(txtdir.Text, "'", "´"), Replace(txtmail.Text, "'", ""), Replace(txtphone.Text, "'", "´"), Replace(TxtOtros.Text, "'", "´"), Val(txtidinquil.Text)}) Then
                MsgBox("¡Inquilino Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Inquilinos")
                ' The reload by id refreshes the fields and the contract count from what was
                ' actually stored.
                FindInquilinos(txtidinquil.Text, 0)
            Else : Exit Sub
            End If
        End If
        clientes_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
    End Sub

    Private Function EjecutaInquilino(ByVal sql As String, ByVal valores As Object()) As Boolean
        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        MyCommand.Connection = CoN
        MyCommand.CommandText = sql
        MyCommand.Parameters.Clear()
        For n As Integer = 0 To valores.Length - 1
            ' Replace on an empty box gives Nothing; the columns take '' instead of NULL.
            MyCommand.Parameters.AddWithValue("@p" & n, If(valores(n), ""))
        Next
        Try
            MyCommand.ExecuteNonQuery()
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Inquilinos")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only relocks the fields; whatever was typed stays visible until the next search or load.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        clientes_block(True)
        cmdsalvar.Enabled = False
        cmdcancel.Enabled = False
        Toacc = 0
    End Sub

    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        NuevoClienteToolStripMenuItem.PerformClick()
    End Sub

    Private Sub EditarClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarClienteToolStripMenuItem.Click
        If cmdsalvar.Enabled = True Then
            Exit Sub
        End If
        ' Editing needs a loaded record, since the update targets iid taken from txtidinquil.
        If Val(txtidinquil.Text) = 0 Then Exit Sub
        Dim respuesta As Integer
        respuesta = MsgBox("¿Desea Modificar los datos de este Inquilino?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Inquilinos")
        If respuesta = vbNo Then Exit Sub
        ' HRespA is cleared before calling Seguro and checked after, so the edit goes ahead only
        ' if that call leaves it True.
        HRespA = False
        Seguro(20, "Modificar Datos del Inquilino: " & txtnombre.Text & "," & txtrif.Text)
        If Not HRespA Then Exit Sub
        clientes_block(False)
        cmdsalvar.Enabled = True
        cmdcancel.Enabled = True
        Toacc = 1 ' Inidica acción actual modificar
        tab2.SelectTab(0)
        txtrif.Focus()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        EditarClienteToolStripMenuItem.PerformClick()
    End Sub

    Private Sub EliminarClienteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarClienteToolStripMenuItem.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(txtidinquil.Text) = 0 Then Exit Sub
        ' lblcontratos holds the count from the last FindInquilinos, so the guard reflects
        ' contracts as of that load.
        If Val(lblcontratos.Text) > 0 Then
            MsgBox("¡No Puede Eliminar un Inquilino con Contratos Vigentes!", MsgBoxStyle.Exclamation, "Inconsistencia de Datos")
            Exit Sub
        End If
        tab2.SelectTab(0)
        Dim respuesta = MsgBox("¿Desea Eliminar este Inquilino (" & Microsoft.VisualBasic.Left(txtnombre.Text, 30) & "...?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Inquilinos")
        If respuesta = vbNo Then Exit Sub
        ' Same gate as editing, with code 21 instead of 20; without HRespA being True nothing is
        ' deleted and no message follows.
        HRespA = False
        Seguro(21, "Eliminar Inquilino " & txtnombre.Text)
        If HRespA = True Then
            If CrearVarios("DELETE FROM Inquilinos where iid ='" & Val(txtidinquil.Text) & "'", 0) Then
                MsgBox("¡Inquilino Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Eliminar Inquilinos")
                ' Clearing the form drops the id to 0, so a second delete or an edit of the
                ' removed tenant is refused.
                Mi_CargaInquilinos(False)
            Else : MsgBox("¡Petición no realizada!", MsgBoxStyle.Information, "Error al Eliminar")
            End If
        End If
    End Sub

    Private Sub cmdkill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdkill.Click
        EliminarClienteToolStripMenuItem.PerformClick()
    End Sub

    Private Sub BuscarPorListadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPorListadosToolStripMenuItem.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        ' The shared list dialog is relabelled before being shown so its option text refers to
        ' tenants.
        listarpropietarios.chkopcion.Text = "Agregar Resultados a Inquilinos"
        listarpropietarios.ShowDialog()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        BuscarPorListadosToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub cmdexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexit.Click
        SalirToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Inquilinos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Inquilinos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label17.BackColor = MyColorDordaBex
        Label113.BackColor = MyColorDordaBex
        Me.Location = New Point(2, 2)
    End Sub

    Private Sub txtrif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtrif.KeyPress
        ' Enter moves focus along identifier, name, city, state, address, email, phone, other
        ' notes, then the toolbar, matching the entry order of the form.
        If e.KeyChar = Chr(13) Then txtnombre.Focus()
    End Sub

    Private Sub txtnombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnombre.KeyPress
        If e.KeyChar = Chr(13) Then txtcity.Focus()
    End Sub

    Private Sub txtcity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcity.KeyPress
        If e.KeyChar = Chr(13) Then txtestado.Focus()
    End Sub

    Private Sub txtestado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtestado.KeyPress
        If e.KeyChar = Chr(13) Then txtdir.Focus()
    End Sub

    Private Sub txtdir_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdir.KeyPress
        If e.KeyChar = Chr(13) Then txtmail.Focus()
    End Sub

    Private Sub txtemail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmail.KeyPress
        If e.KeyChar = Chr(13) Then txtphone.Focus()
    End Sub

    Private Sub txtphone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtphone.KeyPress
        If e.KeyChar = Chr(13) Then TxtOtros.Focus()
    End Sub

    Private Sub TxtOtros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOtros.KeyPress
        If e.KeyChar = Chr(13) Then ToolStrip1.Focus()
    End Sub

    Private Sub txtrif_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtrif.LostFocus
        ' cmdcancel is enabled during both new and edit mode, so Toacc limits this owner check to
        ' new mode. On a match, GetPropietario has already copied the owner's data into the fields
        ' before the cancel locks them.
        If Not txtrif.Text = "" And cmdcancel.Enabled = True And Toacc = 0 Then 'y en proceso de nuevo
            ' GetPropietario also strips dots and dashes, so "J-123" typed here matches an owner
            ' stored as "J123".
            If GetPropietario(txtrif.Text) Then
                MsgBox("¡El posible inquilino ya existe como propietario, no es necesario crearlo como inquilino!", MsgBoxStyle.Exclamation, "El inquilino existe como propietario")
                cmdcancel.PerformClick() : Exit Sub
            End If
        End If
    End Sub
End Class
