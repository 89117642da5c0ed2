Imports System.Reflection

''' <summary>
''' Conjuntos, propietarios, inmuebles, inquilinos, fondos y el balance del conjunto.
''' </summary>
Public Class ConjuntosTests

    ''' <summary>
    ''' Simula el doble clic del usuario sobre una fila de la rejilla.
    ''' </summary>
    Private Shared Sub Elegir(ByVal rejilla As DataGridView, ByVal fila As Integer)
        rejilla.CurrentCell = rejilla(0, fila)
        Dim llamar = Sub(nombre As String, args As EventArgs) GetType(Control).GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rejilla, {args})
        llamar("OnClick", EventArgs.Empty)
        llamar("OnDoubleClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Corre la acción y, cuando se muestra la ventana de cobro (PagoCtrl), guarda sus etiquetas y
    ''' la cierra sin cobrar.
    ''' </summary>
    Private Shared Function Cobro(ByVal accion As Action) As Dictionary(Of String, String)
        Dim leido As New Dictionary(Of String, String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   Dim p = Application.OpenForms.OfType(Of PagoCtrl).FirstOrDefault(Function(x) x.Visible)
                                   If p Is Nothing Then Exit Sub
                                   For Each c As Control In {p.LBLTIPO, p.lblfinal, p.lbllocalid, p.lblcodigoclass, p.lblambito, p.lblafavor}
                                       leido(c.Name) = c.Text
                                   Next
                                   p.Close() : p.Dispose()
                               End Sub
        reloj.Start()
        Try
            Prueba.Responder(accion)
        Finally
            reloj.Dispose()
        End Try
        Return leido
    End Function

    <Fact>
    Public Sub ConjuntoSeCreaSeModificaYNoSeBorraConInmuebles()
        Prueba.Base(False)
        Dim f = Formas.Conjuntos
        f.Show()
        Prueba.Responder(Sub()
                             f.cmdnew.PerformClick()
                             f.txtnombre.Text = "torre norte"
                             f.txtrif.Text = "J-3030.3030"
                             f.cmbtipo.Text = "Edificio"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Dim id As String = Prueba.Valor("SELECT cjid FROM conjunto WHERE cjrif='J30303030' AND cjnombre='TORRE NORTE' AND cjtipo=3")
        Assert.Equal(id, f.txtid.Text)
        ' Sin licencia el tope es un conjunto.
        Dim vistos = Prueba.Responder(Sub() f.cmdnew.PerformClick())
        Assert.Contains("maximo de Conjuntos", vistos.Single)
        Assert.False(f.cmdsalvar.Enabled)

        Prueba.Responder(Sub()
                             f.cmdedit.PerformClick()
                             f.txtcity.Text = "MARACAY"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Assert.Equal("MARACAY", Prueba.Valor("SELECT cjcity FROM conjunto WHERE cjid=" & id))

        Prueba.Ejecutar("INSERT INTO inmuebles (identificador, idcondjunto) VALUES ('A-1', " & id & ")")
        Assert.True(f.FindConjuntos(id, 0))
        Assert.Equal("1", f.lblcuantos.Text)
        vistos = Prueba.Responder(Sub() f.cmdkill.PerformClick())
        Assert.Contains("Inmuebles Vinculados", vistos.Single)
        Assert.Equal("1", Prueba.Valor("SELECT COUNT(*) FROM conjunto"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElSelectorFijaElConjuntoActivoYNuevoNoLoCambia()
        Prueba.Base(True)
        Prueba.Ejecutar("INSERT INTO conjunto (cjid, cjnombre, cjrif, cjtipo) VALUES (2, 'TORRE SUR', 'J000000002', 3)")
        Dim f = Formas.Conjuntos
        f.lblaccion.Text = 3
        f.Show()
        Assert.Equal(2, f.db1.RowCount)
        Dim vistos = Prueba.Responder(Sub() Elegir(f.db1, 1))
        Assert.Equal(2, IdCjtoActual)
        Assert.Equal("TORRE SUR", NombreCjto.ToString)
        Assert.Contains("TORRE SUR", vistos.Single)
        Assert.True(f.IsDisposed)

        f = Formas.Conjuntos
        f.Show()
        vistos = Prueba.Responder(Sub() f.cmdnew.PerformClick())
        Assert.Contains("maximo de Conjuntos", vistos.Single)
        Assert.Equal(2, IdCjtoActual)
        f.Close()
    End Sub

    <Fact>
    Public Sub PropietarioSeCreaSeEncuentraYNoSeBorraSiUnInmuebleLoNombra()
        Prueba.Base()
        Dim f = Formas.Propietarios
        f.Show()
        Prueba.Responder(Sub()
                             f.cmdnew.PerformClick()
                             f.txtrif.Text = "V-11.222.333"
                             f.txtnombre.Text = "ANA PEREZ"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Dim id As String = Prueba.Valor("SELECT pcid FROM propietarios WHERE pcrif='V11222333' AND pcnombre='ANA PEREZ'")
        Assert.Equal(id, f.txtidprop.Text)
        f.Close()

        f = Formas.Propietarios
        f.Show()
        Assert.True(f.FindPropiertarios("V-11222333", 1))
        Assert.Equal(id, f.txtidprop.Text)
        Prueba.Ejecutar("INSERT INTO inmuebles (identificador, idpropi, inombrepropi, idcondjunto) VALUES ('A-1', " & id & ", 'ANA PEREZ', 1)")
        Prueba.Responder(Sub()
                             f.cmdedit.PerformClick()
                             f.txtnombre.Text = "ANA MARIA PEREZ"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Assert.Equal("ANA MARIA PEREZ", Prueba.Valor("SELECT inombrepropi FROM inmuebles"))
        Assert.Equal("1", f.lblinmuebles.Text)
        Dim vistos = Prueba.Responder(Sub() f.cmdkill.PerformClick())
        Assert.Contains("Inmuebles Vinculados", vistos.Single)
        Assert.Equal("1", Prueba.Valor("SELECT COUNT(*) FROM propietarios"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElSaldoAFavorDelPropietarioAbreElCobroDeTipoDos()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO propietarios (pcid, pcrif, pcnombre, pcacuerdo) VALUES (4, 'V4', 'LUIS ROJAS', 25.5)")
        Dim f = Formas.Propietarios
        f.Show()
        Assert.True(f.FindPropiertarios("4", 0))
        Dim datos = Cobro(Sub() f.cmdsaldo.PerformClick())
        Assert.Equal("INGRESO SALDO PROPIETARIO", datos("LBLTIPO"))
        Assert.Equal("4", datos("lbllocalid"))
        Assert.Equal("25,50", datos("lblfinal"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InmuebleSeCreaConSuPropietarioYFindInmueblesLoCarga()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO propietarios (pcid, pcrif, pcnombre, pcacuerdo) VALUES (7, 'V-5555', 'LUIS ROJAS', 12.5)")
        Dim f = Formas.Inmuebles
        f.Show()
        Prueba.Responder(Sub()
                             f.cmdnew.PerformClick()
                             f.txtidentificador.Text = "A-1"
                             f.txtalicuota.Text = "2,5"
                             f.txtrifprop.Text = "V5555"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Dim id As String = Prueba.Valor("SELECT idinm FROM inmuebles WHERE identificador='A-1' AND idpropi=7 AND inombrepropi='LUIS ROJAS' AND idcondjunto=1 AND ialicuota=2.5")
        Assert.NotEqual("", id)
        Assert.Equal(1, f.db1.RowCount)
        f.Close()

        f = Formas.Inmuebles
        Assert.True(f.FindInmuebles(CInt(id)))
        Assert.Equal("7", f.txtidprop.Text)
        Assert.Equal("V5555", f.txtrifprop.Text)
        Assert.Equal("LUIS ROJAS", f.txtnombreprop.Text)
        Assert.Equal("12,50", f.lblsaldoprop.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub InmuebleModificadoTomaElPropietarioDelRifEscrito()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO propietarios (pcid, pcrif, pcnombre) VALUES (7, 'V5555', 'LUIS ROJAS'), (8, 'V-6666', 'ANA PEREZ')")
        Prueba.Ejecutar("INSERT INTO inmuebles (idinm, identificador, idpropi, inombrepropi, idcondjunto, ialicuota) VALUES (3, 'A-1', 7, 'LUIS ROJAS', 1, 2)")
        Dim f = Formas.Inmuebles
        f.Show()
        Assert.True(f.FindInmuebles(3))
        Dim vistos = Prueba.Responder(Sub()
                                          f.cmdedit.PerformClick()
                                          f.txtrifprop.Text = "V9999"
                                          f.cmdsalvar.PerformClick()
                                      End Sub)
        Assert.Contains(vistos, Function(v) v.Contains("No existe un Propietario"))
        Assert.Equal("7", Prueba.Valor("SELECT idpropi FROM inmuebles WHERE idinm=3"))
        Prueba.Responder(Sub()
                             f.txtrifprop.Text = "V6666"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Assert.Equal("8 ANA PEREZ", Prueba.Valor("SELECT concat(idpropi, ' ', inombrepropi) FROM inmuebles WHERE idinm=3"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InmueblesAbreElCobroDeRecibosYElDeLaDeuda()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO propietarios (pcid, pcrif, pcnombre, pcacuerdo) VALUES (7, 'V5555', 'LUIS ROJAS', 10)")
        Prueba.Ejecutar("INSERT INTO inmuebles (idinm, identificador, idpropi, idcondjunto, ideuda) VALUES (3, 'A-1', 7, 1, 150)")
        Prueba.Ejecutar("INSERT INTO recibofinal (frid, fridinm, frcjto, frtotal, frtotpagado) VALUES (1, 3, 1, 100, 40), (2, 3, 1, 50, 0), (5, 3, 1, 30, 30)")
        Dim f = Formas.Inmuebles
        f.Show()
        Assert.True(f.FindInmuebles(3))
        Assert.Equal(2, f.db2.RowCount)
        f.db2(0, 0).Value = True
        f.db2(0, 1).Value = True
        Dim datos = Cobro(Sub() f.cmdpagar.PerformClick())
        Assert.Equal("INGRESO", datos("LBLTIPO"))
        Assert.Equal("1~2~", datos("lblcodigoclass"))
        Assert.Equal("110,00", datos("lblfinal"))
        Assert.Equal("Varios Documentos", datos("lblambito"))
        Assert.Equal("3", datos("lbllocalid"))
        Assert.Equal("10", datos("lblafavor"))

        datos = Cobro(Sub() f.cmddeuda.PerformClick())
        Assert.Equal("INGRESO DEUDA", datos("LBLTIPO"))
        Assert.Equal("150,00", datos("lblfinal"))
        Assert.Equal("3", datos("lbllocalid"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ElSelectorDeInmueblesDejaElIdEnRecibos()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO inmuebles (idinm, identificador, idcondjunto) VALUES (8, 'B-2', 1), (9, 'C-3', 2)")
        Dim f = Formas.Inmuebles
        f.lblaccion.Text = 2
        f.Show()
        Assert.Equal(1, f.db1.RowCount)
        Elegir(f.db1, 0)
        Assert.Equal("8", Formas.Recibos.lblidref.Text)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ElListadoEntregaLaFilaSoloConLaOpcionMarcada()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO inquilinos (iid, irif, inombre) VALUES (3, 'V3', 'PEDRO DIAZ'), (4, 'V4', 'ROSA MENA')")
        Dim l = Formas.listarpropietarios
        l.chkopcion.Text = "Agregar Resultados a Inquilinos"
        l.chkopcion.Checked = False
        l.Show()
        Assert.Equal(2, l.db1.RowCount)
        Elegir(l.db1, 0)
        Assert.False(l.IsDisposed)
        Assert.NotEqual("3", Formas.Inquilinos.txtidinquil.Text)
        l.chkopcion.Checked = True
        Elegir(l.db1, 1)
        Assert.True(l.IsDisposed)
        Assert.Equal("4", Formas.Inquilinos.txtidinquil.Text)
        Assert.Equal("ROSA MENA", Formas.Inquilinos.txtnombre.Text)
        Formas.Inquilinos.Dispose()
    End Sub

    <Fact>
    Public Sub InquilinoSeCreaSeModificaYSeBorraSinContratos()
        Prueba.Base()
        Dim f = Formas.Inquilinos
        f.Show()
        Prueba.Responder(Sub()
                             f.cmdnew.PerformClick()
                             f.txtrif.Text = "V-77"
                             f.txtnombre.Text = "CARLOS LUGO"
                             f.cmdsalvar.PerformClick()
                             f.cmdedit.PerformClick()
                             f.txtcity.Text = "VALENCIA"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Dim id As String = Prueba.Valor("SELECT iid FROM inquilinos WHERE irif='V77' AND icity='VALENCIA'")
        Assert.Equal(id, f.txtidinquil.Text)
        ' Un inquilino que también es propietario se modifica: dejar su RIF no cancela la edición.
        Prueba.Ejecutar("INSERT INTO propietarios (pcrif, pcnombre) VALUES ('V77', 'CARLOS LUGO')")
        Prueba.Responder(Sub()
                             f.cmdedit.PerformClick()
                             GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.txtrif, {EventArgs.Empty})
                             f.txtcity.Text = "MARACAY"
                             f.cmdsalvar.PerformClick()
                         End Sub)
        Assert.Equal("MARACAY", Prueba.Valor("SELECT icity FROM inquilinos"))
        Prueba.Ejecutar("INSERT INTO planalquila (aidinqui) VALUES (" & id & ")")
        Assert.True(f.FindInquilinos(id, 0))
        Assert.Contains("Contratos Vigentes", Prueba.Responder(Sub() f.cmdkill.PerformClick()).Single)
        Prueba.Ejecutar("DELETE FROM planalquila")
        Assert.True(f.FindInquilinos(id, 0))
        Prueba.Responder(Sub() f.cmdkill.PerformClick())
        Assert.Equal("0", Prueba.Valor("SELECT COUNT(*) FROM inquilinos"))
        f.Close()
    End Sub

    <Fact>
    Public Sub LosFondosDePorcentajeYCuotaFijaLleganAlBalance()
        Prueba.Base()
        Dim f = Formas.fondos
        f.lblidcjto.Text = 1
        f.Show()
        For Each fondo In {New Object() {"RESERVA", 0, "5", "100"}, New Object() {"PINTURA", 1, "20", "50,5"}}
            Prueba.Responder(Sub()
                                 f.cmdnew.PerformClick()
                                 f.txtdescribe.Text = fondo(0)
                                 f.cmbtipo.SelectedIndex = fondo(1)
                                 f.txtvalor.Text = fondo(2)
                                 f.txtacumulado.Text = fondo(3)
                                 f.cmdsalvar.PerformClick()
                             End Sub)
        Next
        Assert.Equal("1|5|0|100", Prueba.Valor("SELECT CONCAT_WS('|', ftipofondo, fvalorpor, fcuota, facumulado) FROM ifondos WHERE fdescribe='RESERVA' AND fidcojto=1"))
        Assert.Equal("2|0|20|50.5", Prueba.Valor("SELECT CONCAT_WS('|', ftipofondo, fvalorpor, fcuota, facumulado) FROM ifondos WHERE fdescribe='PINTURA' AND fidcojto=1"))
        Assert.Equal(2, f.db1.RowCount)
        f.Close()

        Dim b = Formas.BalanceEmpresa
        b.lblidconjunto.Text = 1
        b.Show()
        Dim filas = b.db1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(3).Value) = "FDX1").Select(Function(r) CStr(r.Cells(0).Value)).ToList
        Assert.Equal(2, filas.Count)
        Assert.Contains(filas, Function(t) t.Contains("PINTURA") And t.Contains("50,50"))
        b.SalirToolStripMenuItem.PerformClick()
        Dim c = Formas.Conjuntos
        Assert.True(c.FindConjuntos("1", 0))
        Assert.Equal("150,5", c.txttotfound.Text)
        c.Dispose()
    End Sub

    <Fact>
    Public Sub ElBalanceMuestraElTotalDeLasCuentasBancarias()
        Prueba.Base()
        Prueba.Ejecutar("INSERT INTO banco (bcuenta, bbanco, btotal, bidcjto) VALUES ('0102', 'BANCO UNO', 1500.5, 1), ('0105', 'BANCO DOS', 200, 1), ('0108', 'OTRO', 99, 2)")
        Dim b = Formas.BalanceEmpresa
        b.lblidconjunto.Text = 1
        b.Show()
        Dim banco = b.db1.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(3).Value) = "B")
        Assert.Contains("(2 Cuentas", CStr(banco.Cells(0).Value))
        Assert.Equal("1.700,50", banco.Cells(1).Value)
        Assert.Equal("1.700,50", b.lbla.Text)
        b.SalirToolStripMenuItem.PerformClick()
    End Sub
End Class
