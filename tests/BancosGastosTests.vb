''' <summary>
''' Bancos y conciliación, proveedores, gastos, cuentas de gastos y empleados.
''' </summary>
Public Class BancosGastosTests
    Public Sub New()
        Prueba.Base()
    End Sub

    Private Shared Sub PagarEnEfectivo(ByVal p As PagoCtrl, ByVal monto As Double)
        p.chkrecibo.Checked = False
        p.lblcash.Text = My_Formati(monto, decTot, 1)
        p.SumaPagos()
        p.BtnOK.PerformClick()
    End Sub

    Private Shared Function CuentaAbierta() As Bancos
        Ejecutar("INSERT INTO banco (bcuenta, bbanco, btitular, btipo, btotal, bidcjto) VALUES ('0102-01', 'BANCO', 'JUNTA', 'CORRIENTE', 1000, 1)")
        Dim b = Formas.Bancos
        b.Show()
        Assert.True(b.FindBank(CInt(Valor("SELECT bid FROM banco"))))
        b.TabControl1.SelectTab(1)
        b.TabControl2.SelectTab(1)
        Return b
    End Function

    Private Shared Sub Movimiento(ByVal b As Bancos, ByVal boton As ToolStripButton, ByVal origen As String, ByVal monto As String)
        boton.PerformClick()
        b.cmbopera.Text = "Deposito"
        b.txtref.Text = "R-" & monto
        If origen <> "" Then b.cmbfrom.Text = origen
        b.txtmontobs.Text = monto
        Responder(Sub() b.btnadd.PerformClick())
    End Sub

    <Fact>
    Public Sub MovimientoEnUnMesAnteriorPasaPorSuPropiaClave()
        Dim b = CuentaAbierta()
        b.t2.PerformClick()
        b.tladd.PerformClick()
        b.cmbopera.Text = "Deposito"
        b.txtref.Text = "R-75"
        b.cmbfrom.Text = "No Especificado"
        b.txtmontobs.Text = "75"
        b.date2.Value = Today.AddMonths(-1)
        HRespA = False
        Responder(Sub() b.btnadd.PerformClick())
        b.t2.PerformClick()
        Assert.Equal(1, b.db2.Rows.Count)
        Assert.Equal("1000", Valor("SELECT btotal FROM banco"))
        b.Close()
    End Sub

    <Fact>
    Public Sub CuentaNuevaYSuMovimientoCambianElSaldo()
        Dim b = Formas.Bancos
        b.Show()
        Assert.Equal(3, b.cmbmoneda.Items.Count)
        b.tlnuevo.PerformClick()
        b.txtnc.Text = "0102-0001"
        b.txtbc.Text = "BANCO DE PRUEBA"
        b.txttipo.Text = "CORRIENTE"
        b.txttitul.Text = "JUNTA DE CONDOMINIO"
        b.txtdisponible.Text = "1000"
        Responder(Sub() b.cmdsalvar.PerformClick())
        Assert.Equal(1, b.db1.Rows.Count)
        Assert.True(b.FindBank(CInt(Valor("SELECT bid FROM banco WHERE bidcjto=1"))))
        b.TabControl1.SelectTab(1)
        b.TabControl2.SelectTab(1)
        Movimiento(b, b.tladd, "No Especificado", "250")
        Movimiento(b, b.tlegreso, "", "100")
        Assert.Equal("1150", Valor("SELECT btotal FROM banco"))
        Assert.Equal(2, b.db2.Rows.Count)
        b.Close()
    End Sub

    <Fact>
    Public Sub ConciliacionGuardadaSeLeeDeNuevoConSusOrigenes()
        Dim b = CuentaAbierta()
        Movimiento(b, b.tladd, "No Especificado", "250")
        Movimiento(b, b.tlegreso, "", "40")
        b.tlcedit.PerformClick()
        b.txtsaldoinicia.Text = "500"
        Responder(Sub() b.tlcsave.PerformClick())
        b.t2.PerformClick()
        Assert.Equal(0, b.db2.Rows.Count)
        b.t3.PerformClick()
        Assert.Equal(CDbl(500), CDbl(b.txtsaldoinicia.Text))
        Assert.Equal(2, b.db2.Rows.Count)
        Assert.Contains("0NO E", b.db2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(7).Value)))
        Assert.Equal(CDbl(710), CDbl(b.lblp3.Text))
        b.Close()
    End Sub

    <Fact>
    Public Sub MovimientoModificadoYEliminadoAjustaElSaldo()
        Dim b = CuentaAbierta()
        Movimiento(b, b.tladd, "No Especificado", "250")
        b.db2.CurrentCell = b.db2(0, 0)
        b.db2.Focus()
        Responder(Sub() b.tleditc.PerformClick())
        b.txtmontobs.Text = "300"
        Responder(Sub() b.btnadd.PerformClick())
        Assert.Equal("1300", Valor("SELECT btotal FROM banco"))
        Responder(Sub() b.tlcremove.PerformClick())
        Assert.Equal("1000", Valor("SELECT btotal FROM banco"))
        Assert.Equal(0, b.db2.Rows.Count)
        b.Close()
    End Sub

    <Fact>
    Public Sub ProveedorSeCreaModificaYElimina()
        Dim p = Formas.proveedor
        p.Show()
        p.cmdnew.PerformClick()
        p.txtrif.Text = "J-30000001"
        p.txtnombre.Text = "Ferreteria Central"
        Responder(Sub() p.cmdsalvar.PerformClick())
        Assert.Equal("FERRETERIA CENTRAL", Valor("SELECT snombre FROM proveedores"))
        p.cmdedit.PerformClick()
        p.txtphone.Text = "0212-5550000"
        Responder(Sub() p.cmdsalvar.PerformClick())
        Assert.Equal("0212-5550000", Valor("SELECT stelefono FROM proveedores"))
        Responder(Sub() p.cmdkill.PerformClick())
        Assert.Equal("0", Valor("SELECT COUNT(*) FROM proveedores"))
        p.Close()
    End Sub

    <Fact>
    Public Sub ProveedorElegidoPasaAlGastoYSeGuarda()
        Ejecutar("INSERT INTO proveedores (srif, snombre) VALUES ('J-30000001', 'FERRETERIA CENTRAL')")
        Dim g = Formas.gastos
        g.Show()
        g.tlnew.PerformClick()
        g.chkprovee.Checked = True
        EnDialogo(Of proveedor)(Sub() g.btnprovee.PerformClick(), Sub(p) p.cmdelegir.PerformClick())
        Assert.Equal("FERRETERIA CENTRAL", g.txtprov.Text)
        Assert.Equal(Valor("SELECT sproid FROM proveedores"), g.txtidprov.Text)
        g.cmbtipodoc.SelectedItem = "Otros"
        g.txtnumfac.Text = "77"
        g.cmbgastos.SelectedIndex = 0
        g.txtdescribo.Text = "Bombillos"
        g.txttotal1.Text = "80"
        Responder(Sub() g.tlsave.PerformClick())
        Assert.Equal(Valor("SELECT sproid FROM proveedores"), Valor("SELECT gidprov FROM listagastos"))
        Assert.Equal("3", Valor("SELECT gnota FROM listagastos"))
        g.FindgastoL(Valor("SELECT gref FROM listagastos"))
        Assert.Equal("Otros", g.cmbtipodoc.Text)
        g.tledit.PerformClick()
        g.txttotal1.Text = "100"
        Responder(Sub() g.tlsave.PerformClick())
        Assert.Equal("100", Valor("SELECT gpagado FROM listagastos"))
        g.Close()
    End Sub

    <Fact>
    Public Sub GastoPagadoConPagoCtrlQuedaPagado()
        Ejecutar("INSERT INTO listagastos (gref, gidcjto, gfecha, gnumerof, gprovnombre, gprovrif, gdescribe, gbtotalgen, gpagado, gtipo) VALUES ('1F9', 1, '" & Formas.Main.lblfecaja.Text & "', 'F9', 'FERRETERIA', 'J1', 'Bombillos', 120, 0, 0)")
        Dim g = Formas.gastos
        g.Show()
        Assert.Equal(1, g.Dbcompra.Rows.Count)
        g.FindgastoL("1F9")
        Assert.True(g.tlpagar.Enabled)
        Responder(Sub() EnDialogo(Of PagoCtrl)(Sub() g.tlpagar.PerformClick(), Sub(p) PagarEnEfectivo(p, 120)))
        Assert.Equal("120", Valor("SELECT gpagado FROM listagastos"))
        Assert.False(g.tlpagar.Enabled)
        g.Close()
    End Sub

    <Fact>
    Public Sub CuentaAgregadaApareceEnLosGastos()
        Dim g = Formas.gastos
        g.Show()
        g.tlnew.PerformClick()
        EnDialogo(Of CuentaCont)(Sub() Formas.CuentaCont.ShowDialog(), Sub(c)
                                                                           c.txtdescribe.Text = "Vigilancia"
                                                                           c.cmdnew.PerformClick()
                                                                           c.cmdexit.PerformClick()
                                                                       End Sub)
        Assert.Contains(g.cmbgastos.Items.Cast(Of String), Function(s) s.EndsWith(" - VIGILANCIA"))
        g.Close()
    End Sub

    <Fact>
    Public Sub PrestamoSubeYAbonoBajaLaDeudaDelEmpleado()
        Dim em = Formas.empleados
        em.Show()
        em.cmdnew.PerformClick()
        em.txtrif.Text = "V-12.345.678"
        em.txtnombre.Text = "Ana Perez"
        em.txtsueldo.Text = "500"
        Responder(Sub() em.cmdsalvar.PerformClick())
        Assert.Equal("V12345678", em.txtrif.Text)
        Responder(Sub() EnDialogo(Of PagoCtrl)(Sub() em.cmdprestamo.PerformClick(), Sub(p) PagarEnEfectivo(p, 300)))
        Assert.Equal("300", Valor("SELECT emdeudaactual FROM employes"))
        Responder(Sub() EnDialogo(Of PagoCtrl)(Sub() em.cmdabono.PerformClick(), Sub(p) PagarEnEfectivo(p, 100)))
        Assert.Equal("200", Valor("SELECT emdeudaactual FROM employes"))
        Assert.Equal(CDbl(200), CDbl(em.lbldeuda.Text))
        em.Close()
    End Sub

    <Fact>
    Public Sub ElMontoDelChequeSeEscribeEnLetras()
        Assert.Equal("CUARENTA Y CINCO", Num2Text("45"))
        Assert.Equal("CUATROCIENTOS CINCUENTA, CON 25 CTS.", Num2Text(Format(450.25, "0.00")))
        Assert.Equal("UN MILLON DOSCIENTOS TREINTA Y CUATRO MIL QUINIENTOS SESENTA Y SIETE, CON 89 CTS.", Num2Text(Format(1234567.89, "0.00")))
    End Sub
End Class
