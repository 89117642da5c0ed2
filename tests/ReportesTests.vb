''' <summary>
''' Reportes Generales (ReportesAll con el motor R_reportes), abiertos como los abre el menú de
''' Main (Seguro 19) y alimentados por los escritores del propio programa.
''' </summary>
Public Class ReportesTests
    Public Sub New()
        Prueba.Base()
    End Sub

    ''' <summary>Abre la pantalla como el menú de Main, elige reporte, periodo y fecha, y pide el reporte.</summary>
    Private Function Ver(ByVal reporte As String, ByVal periodo As String, Optional ByVal fecha As String = "") As List(Of String)
        Assert.Empty(Prueba.Responder(Sub() Seguro(19, "Reportes de pagos y movimientos")))
        Dim f = Formas.ReportesAll
        f.cmbreporte.Text = reporte
        f.cmbperiodo.Text = periodo
        If fecha <> "" Then f.date1.Value = CDate(fecha)
        Return Prueba.Responder(Sub() f.tlver.PerformClick())
    End Function

    Private Function Columna(ByVal col As Integer) As List(Of String)
        Return Formas.ReportesAll.db1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)).ToList
    End Function

    <Fact>
    Public Sub PagosDelMesMuestranSusFilasYSuTotal()
        ' Un día igual al mes (03/03) no debe tomarse como fecha mes-primero.
        PagonListo("03/03/2026", 1, 0, 0, 1, 5, 100.5, 0.0, 1, "Efectivo", "Pago sobre Recibo # 5")
        PagonListo("15/03/2026", 1, 0, 0, 1, 6, 200, 0.0, 2, "Efectivo", "Pago sobre Recibo # 6")
        PagonListo("03/04/2026", 1, 0, 0, 1, 7, 999, 0.0, 3, "Efectivo", "Pago sobre Recibo # 7")
        Assert.Empty(Ver("Pagos Recibidos", "MES", "03/03/2026"))
        Assert.Same(Formas.Main, Formas.ReportesAll.MdiParent)
        Assert.Equal({"Pago sobre Recibo # 6", "Pago sobre Recibo # 5"}, Columna(1))
        Assert.Equal("300,50", Formas.ReportesAll.lbefin.Text)
        Formas.ReportesAll.Close()
    End Sub

    <Fact>
    Public Sub CobroConChequeSeVeComoChequeYSumaEnCheques()
        ' El recibo se cobra en PagoCtrl como lo pide Inmuebles, con el cheque que deja tpay_cheque.
        Ejecutar("INSERT INTO inmuebles (idinm, identificador, idpropi, ideuda, idcondjunto) VALUES (1, 'A-1', 1, 385, 1)")
        Ejecutar("INSERT INTO recibofinal (frid, frcjto, fridprop, fridinm, frtotal) VALUES (7, 1, 1, 1, 385)")
        Formas.Inmuebles.txtidprop.Text = "1"
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   If Not Formas.PagoCtrl.Visible Then Exit Sub
                                   reloj.Stop()
                                   Dim p = Formas.PagoCtrl
                                   p.chkrecibo.Checked = False
                                   p.lblcheque.Text = "385" : p.lbldet_cheques.Text = "123*BANCO UNO*385|"
                                   p.SumaPagos()
                                   p.BtnOK.PerformClick()
                               End Sub
        reloj.Start()
        Prueba.Responder(Sub() PreparaCtrlPagoCobro(0, 1, 385, "Cobro", "7~", "7", Formas.Main.lblfecaja.Text, 0, 385, 0, True, 1, IdCjtoActual, ""))
        reloj.Dispose()
        Assert.Empty(Ver("Pagos Recibidos", "MES ACTUAL"))
        Assert.Equal({"Cheque"}, Columna(5))
        Assert.Equal("385,00|0,00", Formas.ReportesAll.lbe2.Text & "|" & Formas.ReportesAll.lbe1.Text)
        Formas.ReportesAll.Close()
    End Sub

    <Fact>
    Public Sub SeguridadListaElInicioDelProducto()
        Seguridad(6, "")
        Assert.Empty(Ver("Informe de Seguridad", "HOY"))
        Assert.Contains("Iniciar Producto()", Columna(5))
        Formas.ReportesAll.Close()
    End Sub

    <Fact>
    Public Sub ChequesRecibidosYEmitidosVanPorSeparado()
        ADD_TransCheque("123*BANCO UNO*150,5|", 1, "Pago sobre Recibo # 5", 7, Formas.Main.lblfecaja.Text)
        ADD_TransCheque("900*BANCO DOS*80|", 2, "Pago de Gasto", 8, Formas.Main.lblfecaja.Text)
        Assert.Empty(Ver("Cheques Recibidos", "MES ACTUAL"))
        Assert.Equal({"123"}, Columna(1))
        Assert.Equal("150,50", Columna(3)(0))
        Assert.Empty(Ver("Cheques Emitidos", "MES ACTUAL"))
        Assert.Equal({"900"}, Columna(1))
        ' El historial de Reportes lee el mismo archivo del mes.
        Assert.True(Formas.Reportes.Inf_ChequesInt(Format(CDate(Formas.Main.lblfecaja.Text), "MM-yyyy"), 0))
        Assert.Equal({"123"}, Formas.mreports.dbh.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        Formas.ReportesAll.Close()
    End Sub

    <Fact>
    Public Sub PagoEnOtraMonedaApareceEnElReporteEspecialDelMesYDelAno()
        Formas.Main.lblfecaja.Text = "20/05/2026"
        ADD_OtherMoneyReport("USD*100*36,5*3650|", "+", 3650, "Pago sobre Recibo # 5")
        Formas.Main.lblfecaja.Text = "10/06/2026"
        ADD_OtherMoneyReport("EUR*10*40*400|", "+", 400, "Pago sobre Recibo # 6")
        ADD_OtherMoneyReport("USD*5*36,5*182,5|", "-", 182.5, "Pago de Gasto")
        Assert.Empty(Ver("Ingresos en Otras Monedas", "MES", "20/05/2026"))
        Assert.Equal({"USD"}, Columna(1))
        Assert.Equal("3.650,00", Formas.ReportesAll.lbefin.Text)
        Assert.Empty(Ver("Ingresos en Otras Monedas", "AÑO ACTUAL"))
        Assert.Equal({"USD", "EUR"}, Columna(1))
        Assert.Equal("4.050,00", Formas.ReportesAll.lbefin.Text)
        Formas.ReportesAll.Close()
    End Sub
End Class
