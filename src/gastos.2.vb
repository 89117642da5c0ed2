' Backs an expense entry form. On load it sets currency-labelled captions, fills the document
' type, characteristics and condition lists, sets both range dates to the cash date from Main and
' lists expenses for the current month. ListadodeCuentas fills the expense combo from table
' cucontable, and CreateCgastosAuto inserts a default set of accounts and then reloads that combo.
' The Enter key moves focus through issue date, due date, invoice number and control number to the
' next field. The query methods share the module-level MyCommand, MyAdapter, MyData and connection
' CoN.
Imports ComEspInteinerCmXL5st.clsCmXls
Imports MySql.Data.MySqlClient

Partial Public Class gastos
    Inherits System.Windows.Forms.Form

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub gastos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the entry fields. The issue date comes from the cash date on Main, and numeric labels
    ''' and the provider id go back to 0.
    ''' </summary>
    Private Sub LIMPIAR_tODOS()
        txtemite.Text = Trim(Main.lblfecaja.Text)
        ' Sets the due date to the issue date so that both start on the same day.
        txtvence.Value = txtemite.Value
        txttotal1.Text = 0
        label47.Text = 0
        lbldeudo.Text = 0
        lblmontopag.Text = 0

        lblidconjuntogasto.Text = 0
        cmbgastos.Text = ""
        txtdescribo.Text = ""
        txtprov.Text = ""
        txtrifprov.Clear()
        txtidprov.Text = 0
        lblcompran.Text = ""
        lblindica.Text = Nothing
        lblmontopag.Text = 0
        txtnumfac.Clear()
        txtcontrol.Clear()
        txtna.Clear()

    End Sub

    Private Sub ListaAll()

        cmbtipodoc.Items.Clear()
        cmbtipodoc.Items.Add("Factura")
        cmbtipodoc.Items.Add("Nota de Crédito")
        cmbtipodoc.Items.Add("Nota de Débito")
        cmbtipodoc.Items.Add("Recibo")
        cmbtipodoc.Items.Add("Otros")

        cmbcaracteristicas.Items.Clear()
        cmbcaracteristicas.Items.Add("Forma Libre")
        cmbcaracteristicas.Items.Add("Maquina Fiscal")
        cmbcaracteristicas.Items.Add("Documento Manual")

        cmbcondicion.Items.Clear()
        cmbcondicion.Items.Add("Contado")
        cmbcondicion.Items.Add("Crédito")

    End Sub

    ''' <summary>
    ''' Returns False if ConectaLe fails, the query returns no rows or any exception is raised, and
    ''' True once the combo is filled.
    ''' </summary>
    Friend Function ListadodeCuentas()

        If Not ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) Then
            Return False
        End If

        ' Cleared before the query runs, so the combo stays empty on every failure path.
        cmbgastos.Items.Clear()

        Try
            MyData = New DataTable

            MyCommand.Connection = CoN

            'Paso 3 : Ejecutar la consulta a través de: ExecuteNonQuery/ ExecuteReader (DataReader)/ DataAdapter
            MyCommand.CommandText = "select ccid, ccdescribe from cucontable order by ccdescribe asc;"

            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)

            ' With no accounts the method returns early, and the "¡Personalizar la Cuenta!" entry
            ' is not added.
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return False
            End If

            Dim i As Integer
            For i = 0 To MyData.Rows.Count - 1
                ' Each entry is "id - DESCRIPTION". For example, a row with ccid 3 and ccdescribe
                ' "Alquiler" becomes "3 - ALQUILER".
                cmbgastos.Items.Add(MyData.Rows(i)("ccid").ToString & " - " & MyData.Rows(i)("ccdescribe").ToString.ToUpper)
            Next

            ' Always added as the last entry, after all account rows.
            cmbgastos.Items.Add("¡Personalizar la Cuenta!")

            CN_Close(CoN)
            Return True

        Catch ex As Exception

            CN_Close(CoN)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Inserts nine accounts in a single multi-row statement, each with ccsub 0 and ccfecha set to
    ''' Main's cash date text. On success it reloads the combo, and the reload's own result is
    ''' ignored.
    ''' </summary>
    Private Function CreateCgastosAuto() As Boolean

        If CrearVarios("INSERT INTO cucontable(ccdescribe, ccsub, ccfecha) " & _
                       "VALUES('Alquiler',0,'" & Main.lblfecaja.Text & "')," & _
                               "('Fletes y Encomiendas',0,'" & Main.lblfecaja.Text & "')," & _
                               "('Gastos del Local',0,'" & Main.lblfecaja.Text & "'), " & _
                               "('Gastos Administrativos',0,'" & Main.lblfecaja.Text & "'), " & _
                               "('Mercancías',0,'" & Main.lblfecaja.Text & "'), " & _
                               "('Moviliario y Equipos',0,'" & Main.lblfecaja.Text & "'), " & _
                               "('Propaganda y Publicidad',0,'" & Main.lblfecaja.Text & "'), " & _
                               "('Papeleria y Art. de Oficina',0,'" & Main.lblfecaja.Text & "')," & _
                               "('Servicios Básicos',0,'" & Main.lblfecaja.Text & "');", 0) Then
            ListadodeCuentas()
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub compras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblopcione.BackColor = MyColorDordaBex
        Label19.BackColor = MyColorDordaBex

        InicioInforme()
        date1.Text = CDate(eformatTime(Main.lblfecaja.Text))

        lblindica.Text = ""
        lblcompran.Text = ""

        ' Label15 displays the country id as text.
        Label15.Text = IDpais.ToString

        ' Captions end with the currency text from Mone.
        Label9.Text = "Total Gasto " & Mone.ToString
        label48.Text = "Total Gasto " & Mone.ToString

        lbldigale.Text = "Total Gastos " & Mone.ToString
        lbladeuda.Text = "Total Pagado " & Mone.ToString
        Label6.Text = "Total Pendiente por Pagar " & Mone.ToString

        ListaAll()

        ' Both ends of the range start at the cash date, which ListarGastos receives below.
        date1.Text = Main.lblfecaja.Text
        date2.Text = Main.lblfecaja.Text

        BloquearTodos(True)
        ' The mode text has to be set before the call, because ListarGastos receives it together
        ' with the two dates.
        cmbmoving.Text = "MES ACTUAL"
        ListarGastos(date1.Text, date2.Text, cmbmoving.Text)

        Me.Location = New Point(4, 6)

    End Sub

    ''' <summary>
    ''' For a "Contado" condition the due date copies the issue date and focus skips to the invoice
    ''' number. Any other condition sends focus to the due date.
    ''' </summary>
    Private Sub txtemite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtemite.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If cmbcondicion.Text = "Contado" Then
                txtvence.Text = txtemite.Text
                txtnumfac.Focus()
            Else
                txtvence.Focus()
            End If
        End If
    End Sub

    Private Sub txtvence_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvence.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtnumfac.Focus()
        End If
    End Sub

    Private Sub txtnumfac_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnumfac.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            txtcontrol.Focus()
        End If
    End Sub

    Private Sub txtcontrol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcontrol.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' txtna is focused only while enabled. Otherwise Enter goes straight to the expense
            ' account combo.
            If txtna.Enabled = True Then
                txtna.Focus()
            Else
                cmbgastos.Focus()
            End If
        End If
    End Sub


End Class
