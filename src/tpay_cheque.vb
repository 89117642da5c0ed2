''' <summary>
''' Collects one or more cheques toward an amount due, lists them in the db1 grid and writes the
''' result back into PagoCtrl's labels. The caller first invokes SerieAccionesLocales with a mode, a
''' close flag, the amount due, the amount already paid and a serialized cheque list. That call
''' rebuilds the grid through addlist, loads bank names from ListaBank.txt and prefills the
''' remaining amount. While the user types, istok decides whether a cheque can be added, and
''' SumaCheques keeps lbltotalcheq in step with the grid. Button3 validates the total against
''' masmount and serializes the rows back as "number*bank*amount|" segments, the same format addlist
''' parses.
''' </summary>
Public Class tpay_cheque

    ''' <summary>
    ''' Close flag from the caller: when 1, Button3 rejects a non-zero total below masmount and,
    ''' outside mode 2 with a zero amount, a total above it; when 0, both checks are skipped.
    ''' </summary>
    Dim CerrarsiFalta As Short
    Dim masmount As Double
    ''' <summary>
    ''' Amount already paid by other means; btnagree adds it to the cheque total to decide whether
    ''' the debt is covered.
    ''' </summary>
    Dim pagadotot As Double
    ''' <summary>
    ''' Index of the grid row last picked in hacer, used by btnedit and btnremove.
    ''' </summary>
    Dim slrow As Integer
    ''' <summary>
    ''' Mode passed as ikey: 0 and 2 are client modes with an editable bank box, and 1 is supplier
    ''' mode, where the bank name comes from the cmbcuenta selection.
    ''' </summary>
    Dim AquienLlamo As Short

    Private Sub chpago_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtc1.Focus()
    End Sub

    Private Sub chpago_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mone supplies the currency name shown in the captions.
        Label35.Text = "Monto en " & Mone.ToString
        Label2.Text = "Total Cheques " & Mone.ToString
        Label3.BackColor = MyColorDordaBex
    End Sub
    ''' <summary>
    ''' addlist runs before the prefill below because the prefill reads the lbltotalcheq value that
    ''' addlist computes.
    ''' </summary>
    Friend Function SerieAccionesLocales(ikey As Short, ilo As Short, monto As Double, yapagado As Double, datoslin As String) As Boolean
        AquienLlamo = ikey
        CerrarsiFalta = ilo
        masmount = monto
        pagadotot = yapagado
        addlist(datoslin)
        IniciarBancos()

        If ikey = 0 Then
            Text = "Pago en Cheque - Cliente"
            cmbbanco.Enabled = True
            lblbeneficia.Text = NombreEmpresa.ToString
            lblidbanco.Text = ""
            lblbanco.Text = ""
            lblcta.Text = ""
            If CArgarBancos(cmbcuenta) = True Then grpendoso.Enabled = True

            ' Prefill is the amount still owed after earlier payments and the cheques already
            ' listed, e.g. monto 1000, yapagado 200, listed cheques 300 gives 500; when yapagado
            ' already reaches monto it is 0.
            If yapagado < monto Then
                txtc1.Text = monto - (yapagado + CDbl(lbltotalcheq.Text))
            Else
                txtc1.Text = 0
            End If

            txtc1.Focus()
        ElseIf ikey = 1 Then
            Text = "Pago en Cheque - Proveedor"
            cmbbanco.Enabled = False
            lblidbanco.Text = ""
            lblbanco.Text = ""
            lblcta.Text = ""
            If CArgarBancos(cmbcuenta) = True Then grpendoso.Enabled = True
            grpendoso.Text = "Banco de Origen del Cheque"

            btnendoso.Visible = False


            If yapagado < monto Then
                txtc1.Text = monto - (yapagado + CDbl(lbltotalcheq.Text))
            Else
                txtc1.Text = 0
            End If
            txtc1.Focus()
        ElseIf ikey = 2 Then
            Text = "Cobros en Cheque - Cliente"
            cmbbanco.Enabled = True
            lblbeneficia.Text = NombreEmpresa.ToString
            lblidbanco.Text = ""
            lblbanco.Text = ""
            lblcta.Text = ""
            If CArgarBancos(cmbcuenta) = True Then grpendoso.Enabled = True


            If yapagado < monto Then
                txtc1.Text = monto - (yapagado + CDbl(lbltotalcheq.Text))
            Else
                txtc1.Text = 0
            End If
            txtc1.Focus()
        End If


    End Function
    ''' <summary>
    ''' Rebuilds the grid's three columns, then fills rows from a string of "number*bank*amount"
    ''' segments, each ending in "|".
    ''' </summary>
    Private Sub addlist(elclist As String)
        ' Reset first so an empty list leaves the total at zero; SumaCheques does not touch the
        ' label when the grid is empty.
        lbltotalcheq.Text = 0

        db1.Rows.Clear()
        db1.Columns.Clear()
        db1.Rows.Clear()
        db1.Columns.Add(0, "Cheque Nro.")
        db1.Columns.Add(1, "Banco")
        db1.Columns.Add(2, "Importe " & Mone.ToString)

        Try
            If elclist = "" Then Exit Sub
            Dim slip() As String
            Dim i As Integer
            slip = Split(elclist, "|")
            ' The bound stops one short because the trailing "|" yields a last empty piece, e.g.
            ' "12*AB*50|34*CD*20|" splits into three pieces and only two rows are added.
            For i = LBound(slip) To UBound(slip) - 1
                Dim slip2() As String
                ' A segment with fewer than three "*" parts raises an index error that the Catch
                ' swallows, keeping the rows added so far and skipping SumaCheques.
                slip2 = Split(slip(i), "*")
                db1.Rows.Add(slip2(0), slip2(1), slip2(2))
            Next
            SumaCheques()
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Adds up the amount column, ignoring non-numeric cells, and shows the sum formatted with
    ''' decTot decimals.
    ''' </summary>
    Private Sub SumaCheques()
        ' On an empty grid the label keeps its old value, so callers that empty the grid set it to
        ' 0 themselves.
        If db1.RowCount = 0 Then Exit Sub
        Dim i As Integer
        Dim suma As Double

        For i = 0 To db1.Rows.Count - 1
            If IsNumeric(db1(2, i).Value) Then
                suma = suma + CDbl(db1(2, i).Value)
            End If
        Next

        lbltotalcheq.Text = My_Formati(suma, decTot, 0)
    End Sub
    Private Sub txtc1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtc1.KeyPress
        ' Both separators are passed through Cambiadecimales so either key produces the separator
        ' the program uses.
        If e.KeyChar = "."c Or e.KeyChar = ","c Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))

        ' Only digits, Backspace, Enter and separators get through; any other key is cancelled by
        ' replacing it with the null character.
        Select Case e.KeyChar

            Case "0"c To "9"c, ChrW(Keys.Back), ChrW(Keys.Enter), ","c, "."c
            Case Else : e.KeyChar = ChrW(0)
        End Select
        If e.KeyChar = Chr(Keys.Enter) Then txtdetails.Focus()
    End Sub

    Private Sub txtc1_TextChanged(sender As Object, e As EventArgs) Handles txtc1.TextChanged
        ' The focus check makes text set by code, such as the prefill or the reset after adding,
        ' leave the button states alone.
        If txtc1.Focused = False Then Exit Sub
        istok()
    End Sub
    Private Sub txtdetails_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdetails.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' In supplier mode the bank box is disabled, so Enter here adds the cheque directly
            ' when that is allowed.
            If cmbbanco.Enabled = True Then
                cmbbanco.Focus()
            Else
                If btnagree.Enabled = True Then btnagree.PerformClick()
            End If
        End If

    End Sub

    Private Sub txtdetails_TextChanged(sender As Object, e As EventArgs) Handles txtdetails.TextChanged
        If txtdetails.Focused = False Then Exit Sub
        istok()
    End Sub
    Private Sub cmbbanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbbanco.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If btnagree.Enabled = True Then btnagree.PerformClick()
        End If
    End Sub

    Private Sub cmbbanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbbanco.SelectedIndexChanged
        If txtdetails.Focused = False Then Exit Sub
        istok()
    End Sub

    Private Sub cmbbanco_TextChanged(sender As Object, e As EventArgs) Handles cmbbanco.TextChanged
        If cmbbanco.Focused = False Then Exit Sub
        istok()
    End Sub
    ''' <summary>
    ''' Fills the given combo with one "bid - first 7 chars of bbanco - bcuenta" item per row of the
    ''' banco table, returning True only when at least one row exists.
    ''' </summary>
    Friend Function CArgarBancos(slo As Object) As Boolean
        Dim cmbcta1 As New ComboBox
        cmbcta1 = slo
        cmbcta1.Items.Clear()
        ' Items are already cleared, so a failed connection leaves the combo empty and returns
        ' False.
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then Exit Function

        MyData = New System.Data.DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select bid, bcuenta, bbanco  from banco; "
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count > 0 Then

                For i As Integer = 0 To MyData.Rows.Count - 1
                    cmbcta1.Items.Add((MyData.Rows(i).Item("bid").ToString) & " - " & Microsoft.VisualBasic.Left(MyData.Rows(i).Item("bbanco").ToString, 7) & " - " & MyData.Rows(i).Item("bcuenta").ToString)
                Next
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


    End Function
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' A zero or negative total is normalized to 0 before the checks.
        If CDbl(lbltotalcheq.Text) <= 0 Then lbltotalcheq.Text = 0
        If CerrarsiFalta = 1 Then
            ' A partial total is refused but a zero total passes, e.g. with masmount 1000 a total
            ' of 400 is rejected while 0 closes the form.
            If CDbl(lbltotalcheq.Text) > 0 And CDbl(lbltotalcheq.Text) < masmount Then
                MsgBox("El Valor total de Cheques debe ser igual a " & My_Formati(masmount, decTot, 1), vbExclamation, "Valor inferior al Total")
                Exit Sub
            End If

        End If
        Dim isok As Boolean = True

        ' isok only turns False when the close flag is 1 and the total exceeds masmount; mode 2
        ' with a zero amount skips that check.
        If AquienLlamo = 2 And masmount = 0 Then
            If CerrarsiFalta = 0 Then
                isok = True
            End If
        Else
            If CerrarsiFalta = 0 Then
                isok = True
            Else
                If CDbl(lbltotalcheq.Text) > masmount Then
                    isok = False
                End If
            End If

        End If


        If isok = False Then
            MsgBox("El Valor total de Cheques No puede ser Mayor a " & My_Formati(masmount, decTot, 1), vbExclamation, "Valor superior al total")
            Exit Sub
        End If

        Dim LineToInsert As String = ""
        Dim resumeli As String = ""
        For i = 0 To db1.RowCount - 1

            ' The serialized list mirrors the format addlist reads, while the summary keeps up to
            ' 10 characters of the cheque number and 4 of the bank per cheque, separated by "/".
            LineToInsert = LineToInsert & db1(0, i).Value & "*" & db1(1, i).Value & "*" & db1(2, i).Value & "|"
            resumeli = resumeli & Microsoft.VisualBasic.Left(db1(0, i).Value, 10) & " " & Microsoft.VisualBasic.Left(db1(1, i).Value, 4) & "/"
        Next
        PagoCtrl.lblcheque.Tag = resumeli
        PagoCtrl.lblcheque.Text = My_Formati(CDbl(lbltotalcheq.Text), decTot, 1)
        PagoCtrl.lbldet_cheques.Text = LineToInsert
        Me.Close()
        Me.Dispose()

    End Sub
    Private Sub btnagree_Click(sender As Object, e As EventArgs) Handles btnagree.Click
        If IsNumeric(txtc1.Text) = False Then Exit Sub
        If txtdetails.Text = "" Then Exit Sub

        If CDbl(txtc1.Text) <= 0 Then Exit Sub
        ' "|" and "*" are stripped because they are the separators of the serialized list and
        ' would split a row wrongly on reload.
        db1.Rows.Add(Replace(Replace(txtdetails.Text, "|", ""), "*", ""), Replace(Replace(cmbbanco.Text, "|", ""), "*", ""), txtc1.Text)
        ' Only names longer than two characters typed in an editable bank box are saved to the
        ' bank list file.
        If Len(Trim(cmbbanco.Text)) > 2 And cmbbanco.Enabled = True Then
            GuardarBancos(cmbbanco.Text.ToUpper)
        End If

        txtc1.Text = 0
        txtdetails.Text = ""
        cmbbanco.Text = ""
        ' Reloading after GuardarBancos makes a newly saved bank name appear in the list.
        Call IniciarBancos()
        txtc1.Focus()
        btnagree.Enabled = False
        SumaCheques()

        ' Already-paid money counts here, e.g. masmount 1000, pagadotot 200 and cheques 800
        ' confirm at once, while cheques 500 prefill the remaining 300.
        If CDbl(lbltotalcheq.Text) + pagadotot >= masmount Then
            Button3.PerformClick()
        Else
            Dim mas As Double = My_Formati(masmount - (CDbl(lbltotalcheq.Text) + pagadotot), decTot, 0)

            If mas > 0 Then txtc1.Text = mas
            txtc1.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Enables add, print and endorse only when the details text is non-empty, the amount is above
    ''' zero and the bank text is non-empty; a non-numeric amount leaves the buttons as they were.
    ''' </summary>
    Private Sub istok()
        If IsNumeric(txtc1.Text) = False Then Exit Sub
        Dim errors As Int16
        If txtdetails.Text = "" Then errors = errors + 1
        If CDbl(txtc1.Text) <= 0 Then errors = errors + 1
        If cmbbanco.Text = "" Then errors = errors + 1
        If errors = 0 Then
            btnagree.Enabled = True
            btnprintcheque.Enabled = True
            btnendoso.Enabled = True
        Else
            btnagree.Enabled = False
            btnprintcheque.Enabled = False
            btnendoso.Enabled = False

        End If
    End Sub

    Private Sub cmbcuenta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbcuenta.SelectedIndexChanged
        If cmbcuenta.Text = "" Then Exit Sub
        Dim slpiti() As String
        ' Splits the item built by CArgarBancos on "-", so the surrounding spaces stay in the
        ' three labels.
        slpiti = Split(cmbcuenta.Text, "-")
        lblidbanco.Text = slpiti(0)
        lblbanco.Text = slpiti(1)
        lblcta.Text = slpiti(2)
        ' In supplier mode the bank box cannot be typed into, so the selected account's bank fills
        ' it.
        If AquienLlamo = 1 Then
            cmbbanco.Text = lblbanco.Text
        End If

    End Sub

    Private Sub cmbcuenta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbcuenta.KeyPress
        ' Every key except Enter is cancelled, so an account can only be chosen from the list.
        Select Case e.KeyChar
            Case ChrW(Keys.Enter)
            Case Else : e.KeyChar = ChrW(0)
        End Select
    End Sub

    Private Sub btnendoso_Click(sender As Object, e As EventArgs) Handles btnendoso.Click
        If cmbcuenta.Text = "" Then MsgBox("¡Debe seleccionar la cuenta para el endoso del Cheque!", vbExclamation, "Cuenta Incorrecta") : Exit Sub


        Dim op As New OpcionPrint
        Dim eldatosing() As String
        eldatosing = {lblcta.Text, lblbeneficia.Text, lblbanco.Text}

        ' Passes account, beneficiary and bank to OpcionPrint for the endorsement.
        op.MadeBankingData(True, 3, eldatosing, False)

    End Sub

    Private Sub btnprintcheque_Click(sender As Object, e As EventArgs) Handles btnprintcheque.Click

        ' Fills the cheque printing form with the beneficiary, the amount being entered, the date
        ' from Main, the details and a memo naming the PagoCtrl document number, then shows it
        ' modally.
        tset_cheques.chequelon(3, 0, "", "", "", lblbeneficia.Text, "---->", txtc1.Text, Main.lblfecaja.Text, 2, txtdetails.Text, "Pago de Documento # " & PagoCtrl.txtndoc.Text)
        tset_cheques.ShowDialog()

    End Sub

    Private Sub btnremove_Click(sender As Object, e As EventArgs) Handles btnremove.Click
        If db1.Rows.Count = 0 Then Exit Sub
        ' A single remaining row is handled apart because SumaCheques returns early on an empty
        ' grid and would leave the old total displayed.
        If db1.Rows.Count = 1 Then
            db1.Rows.Clear()
            lbltotalcheq.Text = 0
        Else
            db1.Rows.RemoveAt(slrow)
            SumaCheques()
        End If
        btnedit.Enabled = False
        btnremove.Enabled = False


    End Sub

    ''' <summary>
    ''' Moves the selected row back into the entry fields and removes it from the grid, so adding
    ''' again replaces it.
    ''' </summary>
    Private Sub btnedit_Click(sender As Object, e As EventArgs) Handles btnedit.Click
        If db1.Rows.Count = 0 Then Exit Sub


        txtdetails.Text = db1(0, slrow).Value
        cmbbanco.Text = db1(1, slrow).Value
        txtc1.Text = db1(2, slrow).Value
        If db1.Rows.Count = 1 Then
            db1.Rows.Clear()
            lbltotalcheq.Text = 0
        Else
            db1.Rows.RemoveAt(slrow)
            SumaCheques()
        End If
        btnedit.Enabled = False
        btnremove.Enabled = False
        ' istok re-enables the add button for the values just loaded.
        istok()

    End Sub
    ''' <summary>
    ''' Stores the current row index for edit and remove and enables both buttons; called on grid
    ''' click and key release.
    ''' </summary>
    Private Sub hacer()

        If db1.Rows.Count = 0 Then

        Else
            slrow = db1.CurrentRow.Index
            btnremove.Enabled = True
            btnedit.Enabled = True
        End If

    End Sub

    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        hacer()
    End Sub

    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If db1.Rows.Count = 0 Then Exit Sub
        ' The edit button is enabled first because PerformClick does nothing on a disabled button.
        btnedit.Enabled = True
        btnedit.PerformClick()
    End Sub

    Private Sub db1_KeyUp(sender As Object, e As KeyEventArgs) Handles db1.KeyUp
        hacer()
    End Sub


    ''' <summary>
    ''' Appends a bank name in upper case to ListaBank.txt unless it already matches a bank box item
    ''' ignoring case; returns False for duplicates or failures.
    ''' </summary>
    Public Function GuardarBancos(ByVal enomb As String) As Boolean


        enomb = Trim(enomb)
        If enomb = "" Then Exit Function

        Dim i As Integer
        Dim iDontDetecta As Boolean = False
        If cmbbanco.Items.Count > 0 Then
            For i = 0 To cmbbanco.Items.Count - 1
                If enomb.ToUpper = cmbbanco.Items(i).ToString.ToUpper Then
                    iDontDetecta = True
                End If
            Next

        End If


        If iDontDetecta = True Then
            Return False
        End If

        Dim txtFileName As String = RutaMain.ToString & EmpFolder & "Servicios\" & "ListaBank.txt"


        Try
            FileOpen(1, txtFileName, OpenMode.Append)
            PrintLine(1, enomb.ToUpper)
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try

    End Function
    ''' <summary>
    ''' Replaces the bank box items with the lines of ListaBank.txt; a missing file returns at once
    ''' and leaves the current items in place.
    ''' </summary>
    Public Function IniciarBancos() As Boolean

        Dim txtFileName As String = RutaMain.ToString & EmpFolder & "Servicios\" & "ListaBank.txt"

        If My.Computer.FileSystem.FileExists(txtFileName) = False Then Exit Function


        Dim linewaw As String
        Try
            FileOpen(1, txtFileName, OpenMode.Input)
            ' Items are cleared only after the file opens, so an open failure keeps the previous
            ' list.
            cmbbanco.Items.Clear()
            Do While EOF(1) = False
                linewaw = LineInput(1)
                cmbbanco.Items.Add(linewaw)
            Loop
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Close()
        Dispose()
    End Sub

    Private Sub txtdetails_LostFocus(sender As Object, e As EventArgs) Handles txtdetails.LostFocus
        If txtdetails.Enabled = True Then
            txtdetails.BackColor = SystemColors.Window
        End If

    End Sub
    ''' <summary>
    ''' Selecting all text on entry makes typing replace the value, and the tint marks the active
    ''' field until LostFocus restores the window colour.
    ''' </summary>
    Private Sub txtdetails_GotFocus(sender As Object, e As EventArgs) Handles txtdetails.GotFocus
        If txtdetails.Text <> "" Then
            txtdetails.SelectionStart = 0
            txtdetails.SelectionLength = Len(txtdetails.Text)
        End If

        If txtdetails.Enabled = True Then
            txtdetails.BackColor = Color.LemonChiffon
        End If

    End Sub
    Private Sub cmbbanco_LostFocus(sender As Object, e As EventArgs) Handles cmbbanco.LostFocus
        If cmbbanco.Enabled = True Then
            cmbbanco.BackColor = SystemColors.Window
        End If

    End Sub
    Private Sub cmbbanco_GotFocus(sender As Object, e As EventArgs) Handles cmbbanco.GotFocus

        If cmbbanco.Enabled = True Then
            cmbbanco.BackColor = Color.LemonChiffon
        End If

    End Sub
    Private Sub txtc1_LostFocus(sender As Object, e As EventArgs) Handles txtc1.LostFocus
        If txtc1.Enabled = True Then
            txtc1.BackColor = SystemColors.Window
        End If

    End Sub
    ''' <summary>
    ''' Same select-all and tint behaviour for the amount box, so a prefilled amount is overwritten
    ''' by typing.
    ''' </summary>
    Private Sub txtc1_GotFocus(sender As Object, e As EventArgs) Handles txtc1.GotFocus
        If txtc1.Text <> "" Then
            txtc1.SelectionStart = 0
            txtc1.SelectionLength = Len(txtc1.Text)
        End If

        If txtc1.Enabled = True Then
            txtc1.BackColor = Color.LemonChiffon
        End If

    End Sub
    Private Sub cmbcuenta_LostFocus(sender As Object, e As EventArgs) Handles cmbcuenta.LostFocus
        If cmbcuenta.Enabled = True Then
            cmbcuenta.BackColor = SystemColors.Window
        End If
    End Sub

    Private Sub cmbcuenta_GotFocus(sender As Object, e As EventArgs) Handles cmbcuenta.GotFocus
        If cmbcuenta.Text <> "" Then
            cmbcuenta.SelectionStart = 0
            cmbcuenta.SelectionLength = Len(cmbcuenta.Text)
        End If

        If cmbcuenta.Enabled = True Then
            cmbcuenta.BackColor = Color.LemonChiffon
        End If

    End Sub

End Class
