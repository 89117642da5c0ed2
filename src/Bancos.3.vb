' Keeps a bank account's monthly reconciliation in a text file named after the account id and
' month under the company's Servicios folder, and shows it in grid db2. BuscarConcilia rebuilds
' the grid from that file, and GuardarConcilia_loc writes the grid back to it. Sumasaldos derives
' the running balance and the totals from the initial balance and each row's income or expense.
' The toolbar handlers switch between browse, balance-edit and row-edit modes by toggling the same
' set of controls. Deleting a row saves the file and then reloads it, so the grid always reflects
' what was written.
Imports System.ComponentModel
Partial Public Class Bancos
    Inherits Form

    ''' <summary>
    ''' Rewrites the whole file. The header line is "*" plus the initial balance, "^", the file key
    ''' and "^". Each grid row becomes a "{" line of tab-separated date, description, reference,
    ''' amount, operation sign, a literal 0 and origin. The balance column is not stored because
    ''' Sumasaldos recomputes it on load. On error it shows the message, logs it through
    ''' Errores_locales and returns False.
    ''' </summary>
    Private Function GuardarConcilia_loc(datefind As String, InitialSaldo As Double) As Boolean
        Dim lefact As String = RutaMain.ToString & EmpFolder & "Servicios\" & datefind & ".ban"
        Dim tin As Double, teg As Double
        If lefact = "" Then Exit Function
        Try
            FileOpen(1, lefact, OpenMode.Output)
            PrintLine(1, "*" & InitialSaldo & "^" & datefind & "^")
            For fi As Integer = 0 To db2.Rows.Count - 1
                If IsNumeric(db2.Item(3, fi).Value) Then tin = db2.Item(3, fi).Value
                If IsNumeric(db2.Item(4, fi).Value) Then teg = db2.Item(4, fi).Value
                ' Only one of the income or expense columns holds a nonzero amount for a loaded
                ' row, so their sum gives the single unsigned amount. The "+" or "-" in column 5
                ' records which side it belongs to.
                Dim Montobs = tin + teg
                PrintLine(1, "{" & db2.Item(0, fi).Value & vbTab & db2.Item(1, fi).Value & vbTab & db2.Item(2, fi).Value &
                          vbTab & Montobs & vbTab & db2.Item(5, fi).Value & vbTab & 0 & vbTab & db2.Item(7, fi).Value)
            Next
            FileClose(1)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Errores_locales(Err.Number, ex.Message, "Guardando Conciliación bancaria")
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the eight grid columns first, so the grid is empty but laid out even when no file
    ''' exists. In that case the function exits with False and the initial balance is left at 0.
    ''' Otherwise it parses the header and row lines, sorts the rows and recomputes the balances.
    ''' </summary>
    Private Function BuscarConcilia(datefind As String) As Boolean
        Dim linea As String, tin As Double, teg As Double
        db2.Columns.Clear()
        db2.Rows.Clear()
        db2.Columns.Add(0, "Fecha")
        db2.Columns.Add(1, "Descripción")
        db2.Columns.Add(2, "Referencia")
        db2.Columns.Add(3, "Ingresos (+) " & cmbmoneda.Text)
        db2.Columns.Add(4, "Egresos (-) " & cmbmoneda.Text)
        db2.Columns.Add(5, "Oper")
        db2.Columns.Add(6, "Saldo " & cmbmoneda.Text)
        db2.Columns.Add(7, "ORIGEN")
        ' Resetting to 0 before the first Sumasaldos keeps the text numeric, so the labels show
        ' zero totals while the grid is empty.
        txtsaldoinicia.Text = 0
        Sumasaldos()
        ' EF_fechas decides the display order from the sample date: month-first when it returns
        ' True, day-first otherwise.
        If EF_fechas("28/01/2013") Then
            db2.Columns(0).DefaultCellStyle.Format = "MM/dd/yyyy"
        Else
            db2.Columns(0).DefaultCellStyle.Format = "dd/MM/yyyy"
        End If
        db2.Columns(1).Width = 150
        db2.Columns(5).Width = 40
        db2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        db2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        db2.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        tladd.Enabled() = True
        tlegreso.Enabled() = True
        Dim lefact As String = RutaMain.ToString & EmpFolder & "Servicios\" & datefind & ".ban"
        If Not My.Computer.FileSystem.FileExists(lefact) Then Exit Function
        Try
            FileOpen(1, lefact, OpenMode.Input)
            While EOF(1) = False
                linea = Trim(LineInput(1))
                ' Header line: the text after "*" split on "^" gives the initial balance in
                ' element 0. A non-numeric value falls back to 0.
                If Strings.Left(linea, 1) = "*" Then
                    Dim linearr(2) As String
                    linearr = Split(Mid(linea, 2), "^")
                    If IsNumeric(linearr(0)) Then
                        txtsaldoinicia.Text = My_Formati(CDbl(linearr(0)), decTot, 1)
                    Else
                        txtsaldoinicia.Text = 0
                    End If
                ElseIf Strings.Left(linea, 1) = "{" Then
                    Dim line(10) As String
                    ' Appending two tabs keeps short lines indexable. For example, "{01/02/2013",
                    ' "Pago", "R1", "100", "+" with no later fields splits into seven elements, so
                    ' line(6) is "" instead of out of range.
                    line = Split(Mid(linea & vbTab & vbTab, 2), vbTab)
                    ' Rows whose date field has eight characters or fewer are skipped.
                    If line(0).Length > 8 Then
                        ' The stored sign picks the column for the amount. For example, "+" with
                        ' 100 gives income 100 and expense 0, while any other sign puts the 100
                        ' under expenses. The balance cell starts at 0 until Sumasaldos fills it.
                        If line(4) = "+" Then
                            tin = 0 : teg = 0
                            If IsNumeric(line(3)) Then tin = line(3)
                        Else
                            tin = 0 : teg = 0
                            If IsNumeric(line(3)) Then teg = line(3)
                        End If
                        db2.Rows.Add(line(0), line(1), line(2), My_Formati(tin, decTot, 1), My_Formati(teg, decTot, 1), line(4), 0, line(6))
                    End If
                End If
            End While
            FileClose(1)
            ' Sumasaldos runs after the sort, so each running balance follows the sorted row order
            ' rather than the file order.
            If db2.Rows.Count > 0 Then db2.Sort(db2.Columns(0), ListSortDirection.Ascending)
            Sumasaldos()
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function
    ''' <summary>
    ''' Walks the rows in grid order, accumulating income, expenses and a running balance that
    ''' starts from txtsaldoinicia. For example, a start of 1000, then income 200, then expense 50
    ''' writes 1200 and then 1150 into column 6. The totals labels end at 200, 50 and 1150.
    ''' </summary>
    Private Sub Sumasaldos()
        Dim fi As Integer, valor(3) As Double, t3 As Double, t4 As Double
        valor(2) = txtsaldoinicia.Text
        For fi = 0 To db2.RowCount - 1
            If IsNumeric(db2.Item(3, fi).Value) Then t3 = db2.Item(3, fi).Value
            If IsNumeric(db2.Item(4, fi).Value) Then t4 = db2.Item(4, fi).Value
            valor(0) += t3
            valor(1) += t4
            If t3 > 0 Then valor(2) += t3
            If t4 > 0 Then valor(2) -= t4
            db2.Item(6, fi).Value = My_Formati(valor(2), decTot, 1)
        Next
        lbla1.Text = "T. Ingresos " & cmbmoneda.Text
        lbla2.Text = "T. Egresos " & cmbmoneda.Text
        lbla3.Text = "T. Saldo " & cmbmoneda.Text
        lblp1.Text = My_Formati(valor(0), decTot, 1)
        lblp2.Text = My_Formati(valor(1), decTot, 1)
        lblp3.Text = My_Formati(valor(2), decTot, 1)
    End Sub

    ''' <summary>
    ''' Leaves balance-edit mode and reloads the file, which discards any unsaved initial balance
    ''' typed into txtsaldoinicia.
    ''' </summary>
    Private Sub tlccancel_Click(sender As Object, e As EventArgs) Handles tlccancel.Click
        txtsaldoinicia.Enabled = False
        t1.Enabled = True
        t2.Enabled = True
        t3.Enabled = True
        t4.Enabled = True
        tladd.Enabled = True
        tlegreso.Enabled = True
        tlcedit.Enabled = True
        tlcsave.Enabled = False
        tlccancel.Enabled = False
        tlpcuenta.Enabled = True
        db1.Enabled = True
        db2.Enabled = True
        BuscarConcilia(lblidcuenta.Text & lblmoving.Text)
    End Sub

    ''' <summary>
    ''' The comma or dot key is first passed through Cambiadecimales. Any key other than a digit,
    ''' Backspace, Enter, comma or dot is then replaced by Chr(0), which suppresses it. Enter moves
    ''' focus to the toolbar.
    ''' </summary>
    Private Sub txtsaldoinica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsaldoinicia.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        If Not ((e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back OrElse e.KeyChar = vbCr OrElse e.KeyChar = "," OrElse e.KeyChar = ".") Then
            e.KeyChar = Chr(0)
        End If
        If e.KeyChar = vbCr Then
            ToolStrip1.Focus()
        End If
    End Sub

    Private Sub tlcedit_Click(sender As Object, e As EventArgs) Handles tlcedit.Click
        ' Editing needs a selected account; an id that evaluates to 0 does nothing.
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        txtsaldoinicia.Enabled = True
        t1.Enabled = False
        t2.Enabled = False
        t3.Enabled = False
        t4.Enabled = False
        tleditc.Enabled = False
        tlcremove.Enabled = False
        tladd.Enabled = False
        tlegreso.Enabled = False
        tlcedit.Enabled = False
        tlcsave.Enabled = True
        tlccancel.Enabled = True
        tlpcuenta.Enabled = False
        db1.Enabled = False
        db2.Enabled = False
        txtsaldoinicia.Focus()
    End Sub

    ''' <summary>
    ''' Each of t1 to t4 calls LeerConcilia with its own code: t2 passes 0, t3 passes 1, t4 passes 3
    ''' and t1 passes 2.
    ''' </summary>
    Private Sub t2_Click(sender As Object, e As EventArgs) Handles t2.Click
        LeerConcilia(0)
    End Sub

    Private Sub t3_Click(sender As Object, e As EventArgs) Handles t3.Click
        LeerConcilia(1)
    End Sub

    Private Sub t4_Click(sender As Object, e As EventArgs) Handles t4.Click
        LeerConcilia(3)
    End Sub

    Private Sub t1_Click(sender As Object, e As EventArgs) Handles t1.Click
        LeerConcilia(2)
    End Sub

    ''' <summary>
    ''' After confirmation, opens Paneladd over the grid and locks the other controls. It copies the
    ''' selected row into the editor, with each Tag keeping the original value so it stays available
    ''' after the user changes the text.
    ''' </summary>
    Private Sub tleditc_Click(sender As Object, e As EventArgs) Handles tleditc.Click
        If db2.Rows.Count = 0 Then Exit Sub
        Dim lval5 As Short = MsgBox("¿Seguro que desea Modificar este Registro Ref. # " & db2(2, slrow1).Value & "?", MsgBoxStyle.Question +
                    MsgBoxStyle.YesNo, "Modificar Registro Historico")
        If lval5 = vbNo Then Exit Sub
        Paneladd.Visible = True : Paneladd.Top = 62 : Paneladd.Left = 4
        t1.Enabled = False : t2.Enabled = False : t3.Enabled = False : t4.Enabled = False
        tladd.Enabled = False : tlegreso.Enabled = False
        tleditc.Enabled = False : tlcremove.Enabled = False : tlcedit.Enabled = False
        tlpcuenta.Enabled = False : db1.Enabled = False : db2.Enabled = False
        date2.Value = db2(0, slrow1).Value : date2.Tag = db2(0, slrow1).Value
        cmbopera.Text = db2(1, slrow1).Value : cmbopera.Tag = db2(1, slrow1).Value
        txtref.Text = db2(2, slrow1).Value : txtref.Tag = db2(2, slrow1).Value
        cmbfrom.Tag = db2(7, slrow1).Value
        ' The amount comes from the column matching the row's sign. lbltipoOpera.Tag stores the
        ' opposite sign.
        If db2(5, slrow1).Value = "+" Then
            lbltipoOpera.Text = "Ingreso (+)" : lbltipoOpera.Tag = "-"
            txtmontobs.Text = db2(3, slrow1).Value : txtmontobs.Tag = db2(3, slrow1).Value
        Else
            lbltipoOpera.Text = "Egreso (-)" : lbltipoOpera.Tag = "+"
            txtmontobs.Text = db2(4, slrow1).Value : txtmontobs.Tag = db2(4, slrow1).Value
        End If
        listarTRans(lbltipoOpera.Text)
        isedit = 1
        tbl1.RowStyles(0).Height = 191
        cmbopera.Focus()
    End Sub

    ''' <summary>
    ''' Deletes the selected row. For a row in the current month, it first reverses the row's effect
    ''' on the account total in table banco.
    ''' </summary>
    Private Sub tlcremove_Click(sender As Object, e As EventArgs) Handles tlcremove.Click
        Dim didcuenta As String, vare1 As Boolean = False, dateFecha As Date
        Dim Savemes As String, fieldsave() As String, fimonto As Double, fitipo As String
        If db2.Rows.Count = 0 Then Exit Sub
        tleditc.Enabled = False : tlcremove.Enabled = False
        If db2.Rows.Count < 1 Then Exit Sub 'Cancelar si array esta vacio
        dateFecha = eformatTime(Main.lblfecaja.Text)
        ' Builds the current month key from the cash date: the first three letters of Dev_Mes's
        ' month name in uppercase, a dash and the year. This is compared with the month shown in
        ' lblmoving.
        Savemes = Strings.Left(Dev_Mes(dateFecha.Month), 3).ToUpper & "-" & dateFecha.Year
        If Not Savemes = lblmoving.Text Then 'si son diferentes
            MsgBox("¡Esta Conciliación esta en un Mes distinto al Actual " & Savemes & "!", MsgBoxStyle.Exclamation, "Conciliaciones Bancarias Históricas")
            Dim lval2 As Short = MsgBox("¿Desea continuar con esta modificación?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Modificar o Registrar en Mes Histórico")
            If lval2 = vbNo Then Exit Sub
            ' A month other than the current one needs a second confirmation plus Seguro, which
            ' must leave HRespA True. vare1 then marks the deletion as historic, so the account
            ' total is not touched.
            HRespA = False : Seguro(83, "Eliminar Registro Ref. # " & db2(2, slrow1).Value & " en conciliación de Mes anterior " & lblmoving.Text)
            If HRespA = False Then Exit Sub
            MsgBox("¡Estos cambios no afectarán el valor actual del Saldo de la Cuenta, solo afectarán la Conciliación!", MsgBoxStyle.Information, "Modificación Histórica de Conciliación")
            vare1 = True 'Asignar Mes Histórico
        Else
            Dim lval5 As Short = MsgBox("¿Seguro que desea Eliminar este Registro Ref. # " & db2(2, slrow1).Value & "?",
                        MsgBoxStyle.Question +
                        MsgBoxStyle.YesNo, "Eliminar Registro Historico")
            If lval5 = vbNo Then Exit Sub
        End If

        ReDim fieldsave(4)
        fieldsave(0) = CStr(db2(0, slrow1).Value)
        fieldsave(1) = CStr(db2(1, slrow1).Value)
        fieldsave(2) = CStr(db2(2, slrow1).Value)
        fieldsave(3) = CStr(db2(5, slrow1).Value) 'fitipo
        If fieldsave(3) = "+" Then
            If IsNumeric(db2(3, slrow1).Value) Then fimonto = db2(3, slrow1).Value
        Else
            If IsNumeric(db2(4, slrow1).Value) Then fimonto = db2(4, slrow1).Value
        End If
        ' The reversal uses the sign opposite to the row's. An expense of 50 stored with "-"
        ' produces "btotal = btotal +50", and an income produces a subtraction.
        fitipo = "-"
        If fieldsave(3) = "-" Then
            fitipo = "+"
        Else
            fitipo = "-"
        End If
        If vare1 = False Then 'Si registro es parte del mes actual
            ' A comma decimal separator in the amount is turned into a dot for the SQL text. If
            ' the update fails, the row is kept and nothing is saved.
            If Not CrearVarios("update banco set btotal = btotal " & fitipo & Replace(fimonto, ",", ".") & " where bid ='" & Val(lblidcuenta.Text) & "';", 0) Then
                MsgBox("Imposible Modificar este Registro", MsgBoxStyle.Exclamation, "Error al Modificar")
                Exit Sub
            End If
            didcuenta = Strings.Left(db2(7, slrow1).Value, 5)
        End If
        ' A grid with a single row is cleared instead of having that row removed by index.
        If db2.Rows.Count > 1 Then
            db2.Rows.RemoveAt(slrow1)
        Else
            db2.Rows.Clear()
        End If
        ' The remaining rows are written with the current initial balance and then reloaded. The
        ' reload runs once more after FindBank, so the grid ends in the state read from the saved
        ' file.
        GuardarConcilia_loc(lblidcuenta.Text & lblmoving.Text, txtsaldoinicia.Text)
        BuscarConcilia(Val(lblidcuenta.Text) & lblmoving.Text)
        FindBank(Val(lblidcuenta.Text)) ' I realizar búsqueda de movimientos globales
        BuscarConcilia(lblidcuenta.Text & lblmoving.Text)
    End Sub

    ''' <summary>
    ''' Uses the same key filter as the initial balance box, but Enter moves focus to btnadd
    ''' instead.
    ''' </summary>
    Private Sub txtmontobs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmontobs.KeyPress
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))
        If Not ((e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = ControlChars.Back OrElse e.KeyChar = vbCr OrElse e.KeyChar = "," OrElse e.KeyChar = ".") Then
            e.KeyChar = Chr(0)
        End If
        If e.KeyChar = vbCr Then
            btnadd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through the editor in a fixed order: date2, then cmbopera, then txtref, then
    ''' cmbfrom.
    ''' </summary>
    Private Sub cmbopera_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbopera.KeyPress
        If e.KeyChar = vbCr Then txtref.Focus()
    End Sub

    Private Sub txtref_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtref.KeyPress
        If e.KeyChar = vbCr Then cmbfrom.Focus()
    End Sub

    Private Sub date2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles date2.KeyPress
        If e.KeyChar = vbCr Then cmbopera.Focus()
    End Sub

End Class
