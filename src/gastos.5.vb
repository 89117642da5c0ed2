' Partial expense form that loads one expense record from the listagastos table into its controls
' and sets which actions are available. FindgastoL opens a connection through ConectaLe, then
' fills MyData from the reused CoN, MyCommand and MyAdapter objects. It copies the first matching
' row into text boxes and combos and computes the amount still owed. It enables edit, delete and
' pay according to the loaded values, then switches to the second tab. BloquearTodos switches the
' same fields between read-only and editable.
Partial Public Class gastos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a row is found; an empty reference, a failed connection, no match or
    ''' an exception all leave the default False.
    ''' </summary>
    Friend Function FindgastoL(ByVal nrref As String) As Boolean
        If nrref = "" Then Return False

        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then Return False
        MyData = New DataTable
        MyCommand.Connection = CoN
        ' MyCommand is shared, so parameters from earlier queries are cleared before @gref is
        ' added.
        MyCommand.Parameters.Clear()
        MyCommand.CommandText = "select * from listagastos where gref=@gref;"
        MyCommand.Parameters.AddWithValue("@gref", nrref)
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            ' Only the first row is used if several expenses share the reference.
            If MyData.Rows.Count > 0 Then

                lblcompran.Text = MyData.Rows(0).Item("gref").ToString
                lblidconjuntogasto.Text = Val(MyData.Rows(0).Item("gidcjto").ToString)
                txtemite.Text = MyData.Rows(0).Item("gfecha").ToString
                txtvence.Text = MyData.Rows(0).Item("gfechavence").ToString
                txtnumfac.Text = MyData.Rows(0).Item("gnumerof").ToString
                txtcontrol.Text = MyData.Rows(0).Item("gncontrol").ToString
                txtna.Text = MyData.Rows(0).Item("gnafect").ToString
                txtidprov.Text = Val(MyData.Rows(0).Item("gidprov").ToString)
                txtprov.Text = MyData.Rows(0).Item("gprovnombre").ToString
                txtrifprov.Text = MyData.Rows(0).Item("gprovrif").ToString
                txtdescribo.Text = MyData.Rows(0).Item("gdescribe").ToString
                txttotal1.Text = My_Formati(Reemplazardecimales(MyData.Rows(0).Item("gbtotalgen").ToString), decTot, 0)
                label47.Text = My_Formati(txttotal1.Text, decTot, 1)
                lblmontopag.Text = My_Formati(Reemplazardecimales(MyData.Rows(0).Item("gpagado").ToString), decTot, 1)
                ' Subtracts the two label texts through implicit numeric conversion; for example,
                ' a total of 100 and 40 paid shows 60 owed.
                lbldeudo.Text = My_Formati(txttotal1.Text - lblmontopag.Text, decTot, 1)
                ' Only gtipo 1 means cash; any other value, including empty, shows credit.
                If Val(MyData.Rows(0).Item("gtipo").ToString) = 1 Then
                    cmbcondicion.Text = "Contado"
                Else
                    cmbcondicion.Text = "Crédito"
                End If


                ' gnota values 0 to 4 map to document types; any other value leaves the combo text
                ' as it was.
                If Val(Val(MyData.Rows(0).Item("gnota").ToString)) = 0 Then
                    cmbtipodoc.Text = "Factura"
                ElseIf Val(Val(MyData.Rows(0).Item("gnota").ToString)) = 1 Then
                    cmbtipodoc.Text = "Nota de Crédito"
                ElseIf Val(Val(MyData.Rows(0).Item("gnota").ToString)) = 2 Then
                    cmbtipodoc.Text = "Recibo"
                ElseIf Val(Val(MyData.Rows(0).Item("gnota").ToString)) = 3 Then
                    cmbtipodoc.Text = "Otros"
                ElseIf Val(Val(MyData.Rows(0).Item("gnota").ToString)) = 4 Then
                    cmbtipodoc.Text = "Nota de Débito"
                End If


                ' gintro 0 to 2 map to how the document was issued; other values leave the combo
                ' unchanged.
                If Val(Val(MyData.Rows(0).Item("gintro").ToString)) = 0 Then
                    cmbcaracteristicas.Text = "Forma Libre"
                ElseIf Val(Val(MyData.Rows(0).Item("gintro").ToString)) = 1 Then
                    cmbcaracteristicas.Text = "Maquina Fiscal"
                ElseIf Val(Val(MyData.Rows(0).Item("gintro").ToString)) = 2 Then
                    cmbcaracteristicas.Text = "Documento Manual"
                End If

                If lblcompran.Text = "" Then
                    tledit.Enabled = False
                    tlkill.Enabled = False
                Else
                    tledit.Enabled = True
                    tlkill.Enabled = True

                End If

                cmbgastos.Text = MyData.Rows(0).Item("gstatus").ToString

                ' Payment stays enabled only while the amount paid is below the total; for
                ' example, 100 paid of 100 disables it.
                If CDbl(lblmontopag.Text) < CDbl(txttotal1.Text) Then
                    tlpagar.Enabled = True
                Else
                    tlpagar.Enabled = False
                End If

                ' Index 1 is the second tab, since tab indexes start at 0.
                TabControl1.SelectTab(1)
                FindgastoL = True
            End If
            ' The connection is closed on success and when an exception is caught; the exception
            ' is swallowed and the result stays False.
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
        End Try

    End Function
    Public Sub BloquearTodos(ByVal truep As Boolean)
        txtnumfac.ReadOnly = truep
        txtcontrol.ReadOnly = truep
        txtna.ReadOnly = truep
        txtdescribo.ReadOnly = truep
        txttotal1.ReadOnly = truep
        ' ReadOnly and Enabled have opposite meanings, so the flag is inverted; True makes the
        ' text boxes read-only and disables the remaining controls.
        If truep = True Then truep = False Else truep = True
        chkprovee.Enabled = truep
        btnprovee.Enabled = truep
        txtemite.Enabled = truep
        txtvence.Enabled = truep
        cmbcondicion.Enabled = truep
        cmbtipodoc.Enabled = truep
        cmbcaracteristicas.Enabled = truep
        cmbgastos.Enabled = truep

    End Sub

End Class
