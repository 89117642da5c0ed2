' On load, copies modmain's three currency values into labels and the currency combo, applies
' modmain's color to two labels, fixes the first table row at 87, then lists the banks.
Partial Public Class Bancos
    Inherits System.Windows.Forms.Form

    Private Sub Bancos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label13.Text = modmain.Mone1.ToString()
        Label10.Text = modmain.Mone2.ToString()
        Label12.Text = modmain.Mone.ToString()
        Label16.Text = modmain.Mone.ToString()
        lbldatoscuenta.BackColor = modmain.MyColorDordaBex
        Label5.BackColor = modmain.MyColorDordaBex
        Label25.Text = "Saldo Actual " & modmain.Mone.ToString()
        tbl1.RowStyles(0).Height = 87.0F
        ' Clearing first leaves the combo with exactly three entries, with Mone first.
        cmbmoneda.Items.Clear()
        cmbmoneda.Items.Add(modmain.Mone.ToString())
        cmbmoneda.Items.Add(modmain.Mone1.ToString())
        cmbmoneda.Items.Add(modmain.Mone2.ToString())
        ' The combo defaults to Mone, the same currency shown in the "Saldo Actual" caption.
        cmbmoneda.Text = modmain.Mone.ToString()
        ListarBancos()
    End Sub
End Class
