' Supports a bank account screen. It exports the account list grid and the selected account's
' reconciliation grid to an Excel or tab-delimited file, moves focus from field to field when
' Enter is pressed in the account form, and opens the entry panel for an outgoing operation. When
' the source combo changes, it reads one row of the fondocajachica table and shows three amounts
' from the column group that matches the source. The export footers are tab-separated strings
' built from on-screen labels, so their tab counts decide which grid columns the totals land
' under.
Imports System.Data
Imports System.Windows.Forms
Imports System.Data.Odbc
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class Bancos
    Inherits System.Windows.Forms.Form

#Region "menuxls"
    ''' <summary>
    ''' Does nothing on an empty grid. The footer pairs each caption label with its total, and the
    ''' double tab after Label2 skips one column. Any exception is swallowed with no message, so a
    ''' failed dialog or write can end silently.
    ''' </summary>
    Private Sub ExportarHistoricoDeCuentasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarHistoricoDeCuentasToolStripMenuItem.Click
        If db1.Rows.Count = 0 Then Exit Sub

        Dim tsi As New SaveFileDialog
        tsi.Title = "Exportar Listado de Cuentas Existentes"
        tsi.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        Try
            If tsi.ShowDialog = Windows.Forms.DialogResult.OK Then
                If ExportarReporteS(db1, "Listado de Cuentas Bancarias", tsi.FileName, Label2.Text + vbTab + vbTab + lbltotalcuentas.Text + vbTab + Label1.Text + vbTab + lbltncuentas.Text) Then
                    MsgBox("¡Exportado satisfactoriamente!", vbInformation, "Exportar")
                Else
                    MsgBox("Imposible Exportar archivo", vbExclamation, "No Encontrado")
                End If
            End If
        Catch s_tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the account list export, but for db2. Both the dialog title and the report
    ''' title include lblmoving. The footer starts with "Totales" and the Mone value, then uses tab
    ''' runs to place lblp1, lblp2 and lblp3 in their columns.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        If db2.Rows.Count = 0 Then Exit Sub

        Dim tsi As New SaveFileDialog
        tsi.Title = "Exportar Conciliación de Cuenta " + lblmoving.Text
        tsi.Filter = "Archivo de Excel (*.xls) |*.xls| Archivo de texto delimitado por tabulaciones (*.txt) |*.txt"
        Try
            If tsi.ShowDialog = Windows.Forms.DialogResult.OK Then
                If ExportarReporteS(db2, "Conciliación Bancaria " + lblmoving.Text + " " + lbldatoscuenta.Text, tsi.FileName, "Totales " + Mone.ToString + vbTab + vbTab + vbTab + lblp1.Text + vbTab + lblp2.Text + vbTab + vbTab + lblp3.Text) Then
                    MsgBox("¡Exportado satisfactoriamente!", vbInformation, "Exportar")
                Else
                    MsgBox("Imposible Exportar archivo", vbExclamation, "No Encontrado")
                End If
            End If
        Catch s_tr As Exception

        End Try
    End Sub
#End Region

    Private Sub Bancos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        db1.Focus()
    End Sub

    ''' <summary>
    ''' Enter (character 13) moves focus along this chain: txtnc, txtbc, txttipo, txttitul,
    ''' cmbmoneda, txtobserva, txtdisponible, and finally ToolStrip2. Each handler only moves focus
    ''' one step.
    ''' </summary>
    Private Sub txtnc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnc.KeyPress
        If e.KeyChar = Chr(13) Then txtbc.Focus()
    End Sub

    Private Sub txtbc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbc.KeyPress
        If e.KeyChar = Chr(13) Then txttipo.Focus()
    End Sub

    Private Sub txttipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttipo.KeyPress
        If e.KeyChar = Chr(13) Then txttitul.Focus()
    End Sub

    Private Sub txttitul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttitul.KeyPress
        If e.KeyChar = Chr(13) Then cmbmoneda.Focus()
    End Sub

    Private Sub cmbmoneda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbmoneda.KeyPress
        If e.KeyChar = Chr(13) Then txtobserva.Focus()
    End Sub

    Private Sub txtobserva_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtobserva.KeyPress
        If e.KeyChar = Chr(13) Then txtdisponible.Focus()
    End Sub

    Private Sub txtdisponible_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdisponible.KeyPress
        ' A typed '.' or ',' is replaced by the character whose code Cambiadecimales returns. That
        ' result must still pass the filter below, or it is dropped.
        If e.KeyChar = "." Or e.KeyChar = "," Then e.KeyChar = Chr(Cambiadecimales(e.KeyChar))

        ' Accepts only digits 0 to 9, backspace, Enter and the two separators. Any other key
        ' becomes Chr(0), which cancels the keystroke.
        Select Case e.KeyChar
            Case Chr(48) To Chr(57), Chr(8), Chr(13), ",", "."
            Case Else
                e.KeyChar = Chr(0)
        End Select
        If e.KeyChar = Chr(13) Then ToolStrip2.Focus()
    End Sub

#Region "seleccionar cuentas"
    Private Sub db1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellContentClick

    End Sub


#End Region

    Private Sub cmbopera_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbopera.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Handles tlegreso.Click despite its name, and does nothing unless Val of lblidcuenta is
    ''' non-zero. It shows the entry panel and disables the toolstrip buttons and both grids, so the
    ''' account can't change while an outgoing entry is open.
    ''' </summary>
    Private Sub tlremove_Click(sender As Object, e As EventArgs) Handles tlegreso.Click
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        Paneladd.Visible = True
        Paneladd.Top = 62
        Paneladd.Left = 4
        t1.Enabled = False
        t2.Enabled = False
        t3.Enabled = False
        t4.Enabled = False
        tladd.Enabled = False
        tlegreso.Enabled = False
        tleditc.Enabled = False
        tlcremove.Enabled = False
        tlcedit.Enabled = False
        tlpcuenta.Enabled = False
        db1.Enabled = False
        db2.Enabled = False
        ' The type caption is set first because listarTRans receives its text. Setting isedit to 0
        ' marks this as a new entry rather than an edit.
        lbltipoOpera.Text = "Egreso (-)"
        listarTRans(lbltipoOpera.Text)
        isedit = 0
        ' The date defaults to the cash date on Main. CDate throws if that label doesn't hold a
        ' date.
        date2.Value = CDate(Main.lblfecaja.Text)
        tbl1.RowStyles(0).Height = 182
        date2.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the selected account through FindBank. It is skipped while cmdsalvar is enabled or
    ''' when there is no account id.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If cmdsalvar.Enabled = True Then Exit Sub
        If Val(lblidcuenta.Text) = 0 Then Exit Sub
        FindBank(CInt(Val(lblidcuenta.Text)))
    End Sub


#Region "pantallaadd"
    Private Sub cmbfrom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbfrom.KeyPress
        If e.KeyChar = Chr(13) Then txtmontobs.Focus()
    End Sub

    Private Sub cmbmoneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmoneda.SelectedIndexChanged
        ' The Focused check means only changes made by the user update the caption. Selections set
        ' from code leave it alone.
        If cmbmoneda.Focused = False Then Exit Sub
        Label25.Text = "Saldo Actual " + cmbmoneda.Text
    End Sub
    ''' <summary>
    ''' Maps each source name to a column group in llenarEfectivo: Caja Chica 1 (vbank), Valores
    ''' Acumulados 0 (vcash), T. Débito 2 (vcard), T. Crédito 3 (vcardx), Cheques 4 (vclose). Any
    ''' other text shows zeros. The function's Boolean result is ignored here.
    ''' </summary>
    Private Sub cmbfrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbfrom.SelectedIndexChanged
        If cmbfrom.Focused = False Then Exit Sub

        If cmbfrom.Text = "Caja Chica" Then
            llenarEfectivo(1)
        ElseIf cmbfrom.Text = "Valores Acumulados" Then
            llenarEfectivo(0)
        ElseIf cmbfrom.Text = "T. Débito Acumulado" Then
            llenarEfectivo(2)
        ElseIf cmbfrom.Text = "T. Crédito Acumulado" Then
            llenarEfectivo(3)
        ElseIf cmbfrom.Text = "Cheques Acumulado" Then
            llenarEfectivo(4)
        Else
            lblxy1.Text = 0
            lblxy2.Text = 0
            lblxy3.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Returns False without touching the labels if ConectaLe fails. It uses the shared MyData,
    ''' MyCommand, MyAdapter and CoN fields and reads only the first row where vdecovi is 10.
    ''' </summary>
    Private Function llenarEfectivo(ilo As Short) As Boolean
        If ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal) = False Then
            Return False
        End If
        Try
            MyData = New DataTable

            MyCommand.Connection = CoN
            MyCommand.CommandText = "select * from fondocajachica where vdecovi=10;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            ' The labels are cleared after the fill, so if no row is found they show 0 and the
            ' function returns False. If the fill throws, they keep their previous values.
            lblxy1.Text = 0
            lblxy2.Text = 0
            lblxy3.Text = 0
            Dim bbx As Boolean = False
            If MyData.Rows.Count > 0 Then
                If ilo = 1 Then
                    ' Each value goes through Reemplazardecimales, then CDbl, then My_Formati with
                    ' decTot decimals. For example, ilo 1 shows vbank1, vbank2 and vbank3.
                    lblxy1.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vbank1").ToString)), decTot, 1)
                    lblxy2.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vbank2").ToString)), decTot, 1)
                    lblxy3.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vbank3").ToString)), decTot, 1)
                ElseIf ilo = 2 Then
                    lblxy1.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcard1").ToString)), decTot, 1)
                    lblxy2.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcard2").ToString)), decTot, 1)
                    lblxy3.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcard3").ToString)), decTot, 1)
                ElseIf ilo = 3 Then
                    lblxy1.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcardx1").ToString)), decTot, 1)
                    lblxy2.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcardx2").ToString)), decTot, 1)
                    lblxy3.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcardx3").ToString)), decTot, 1)
                ElseIf ilo = 4 Then
                    ' The cheques group has a single amount, vclose. The other two labels get a
                    ' formatted zero.
                    lblxy1.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vclose").ToString)), decTot, 1)
                    lblxy2.Text = My_Formati(0, decTot, 1)
                    lblxy3.Text = My_Formati(0, decTot, 1)
                Else
                    ' This Else branch covers ilo 0 and any other value not listed, showing the
                    ' vcash columns.
                    lblxy1.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcash1").ToString)), decTot, 1)
                    lblxy2.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcash2").ToString)), decTot, 1)
                    lblxy3.Text = My_Formati(CDbl(Reemplazardecimales(MyData.Rows(0)("vcash3").ToString)), decTot, 1)
                End If
                bbx = True

            End If
            CN_Close(CoN)
            Return bbx


        Catch s_tr As Exception
            ' The connection is closed on the exception path as well as on success, so the next
            ' ConectaLe starts from a closed CoN.
            CN_Close(CoN)
            Return False
        End Try

    End Function
#End Region


End Class
