Imports MySql.Data.MySqlClient

''' <summary>
''' Recibos de condominio: periodo, proceso, cobro en PagoCtrl, PDF y correo del recibo.
''' </summary>
Public Class RecibosTests
    Implements IDisposable

    Public Sub New()
        Prueba.Base()
        Ejecutar("INSERT INTO propietarios (pcid, pcrif, pcnombre, pccorreo) VALUES (1, 'V1', 'ANA PEREZ', 'ana@correo.prueba'), (2, 'V2', 'LUIS DIAZ', '')")
        Ejecutar("INSERT INTO inmuebles (idinm, identificador, inombreinm, inombrepropi, idpropi, ialicuota, idcondjunto) VALUES (1, 'A-1', 'TORRE A', 'ANA PEREZ', 1, 60, 1), (2, 'A-2', 'TORRE A', 'LUIS DIAZ', 2, 40, 1)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f IsNot Formas.Main Then f.Dispose()
        Next
    End Sub

    Private ReadOnly Property Mes As String
        Get
            Return Format(Today, "MM/yyyy")
        End Get
    End Property

    ''' <summary>
    ''' Periodo del mes en proceso con un gasto general de 1000, abierto en Recibos.
    ''' </summary>
    Private Function PeriodoAbierto() As Recibos
        Ejecutar("INSERT INTO mrecibos (mperi, mcjto, mstatus) VALUES ('" & Mes & "', 1, 1)")
        Ejecutar("INSERT INTO recibos (rperi, rcjto, rdesc, rtipkey, rvalor) VALUES ('" & Mes & "', 1, 'LIMPIEZA MES', 0, 1000)")
        Formas.Recibos.Show()
        Return Formas.Recibos
    End Function

    ''' <summary>
    ''' Corre la acción y da a cada diálogo, en orden, su paso cuando es el último abierto.
    ''' </summary>
    Private Sub Pasos(ByVal accion As Action, ParamArray ByVal pasos() As Tuple(Of String, Action(Of Form)))
        Dim i As Integer = 0
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   If i >= pasos.Length Then Return
                                   Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso x.GetType.Name <> "MessageBoxForm")
                                   If f Is Nothing OrElse f.Name <> pasos(i).Item1 Then Return
                                   Dim paso = pasos(i).Item2
                                   i += 1
                                   f.BeginInvoke(Sub() paso(f))
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        Assert.Equal(pasos.Length, i)
    End Sub

    Private Function Paso(ByVal forma As String, ByVal accion As Action(Of Form)) As Tuple(Of String, Action(Of Form))
        Return Tuple.Create(forma, accion)
    End Function

    <Fact>
    Public Sub IncluirUnGastoCreaElPeriodo()
        Ejecutar("INSERT INTO tipegastos (tiid, tidesc, tivinc) VALUES (1, 'LIMPIEZA', 0)")
        Dim f = Formas.Recibos
        f.Show()
        Assert.Equal(Mes, f.lblmonth.Text)
        Assert.Equal("No existe", f.lblstatus.Text)
        f.cmdnew.PerformClick()
        f.cmbgastos.Text = "Gastos Generales" : f.cmbgastos.Tag = 0
        f.cmbconceptos.Text = "LIMPIEZA [1]" : f.cmbconceptos.Tag = 1
        f.txtdetalles.Text = "MES"
        f.txtmonto.Text = "1000"
        Assert.Empty(Responder(Sub() f.btnadd.PerformClick()))
        Assert.Equal("1", Valor("SELECT mstatus FROM mrecibos WHERE mperi='" & Mes & "' AND mcjto=1"))
        Assert.Equal("LIMPIEZA MES|1000", Valor("SELECT CONCAT(rdesc, '|', rvalor) FROM recibos"))
        Assert.Equal("En Proceso", f.lblstatus.Text)
        Assert.Equal(1000.0, CDbl(f.lbltotgg.Text))
        Assert.Equal("|", f.cmbgastos.Text & "|" & f.cmbconceptos.Text)
    End Sub

    ''' <summary>
    ''' Pulsa el ratón en el punto dado del control, como el usuario (xdotool sobre la pantalla).
    ''' </summary>
    Private Shared Sub Clic(ByVal c As Control, ByVal x As Integer, ByVal y As Integer)
        Dim p As Point = c.PointToScreen(New Point(x, y))
        Dim xdo As Process = Process.Start("xdotool", "mousemove " & p.X & " " & p.Y & " sleep 0.3 click 1")
        Do Until xdo.HasExited
            Application.DoEvents()
        Loop
        For n As Integer = 1 To 20
            Threading.Thread.Sleep(25) : Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub TrasUnMensajeElTipoElegidoCargaSusConceptos()
        Ejecutar("INSERT INTO tipegastos (tiid, tidesc, tivinc) VALUES (1, 'LIMPIEZA', 0), (2, 'ALQUILER LOCAL', 2)")
        Dim m = Formas.Main
        Responder(Sub() m.Show())
        m.RecibosToolStripMenuItem.PerformClick()
        Dim f = Formas.Recibos
        f.cmdnew.PerformClick()
        Assert.Single(Responder(Sub() f.btnadd.PerformClick()))
        Dim combo = f.cmbgastos
        Clic(combo, combo.Width - 8, combo.Height \ 2)
        Clic(combo, 20, combo.Height + combo.ItemHeight * combo.Items.IndexOf("Ingresos Generales") + combo.ItemHeight \ 2 + 2)
        Assert.Equal("Ingresos Generales", combo.Text)
        Assert.Equal("2", CStr(combo.Tag))
        Assert.Equal({"ALQUILER LOCAL [2]"}, f.cmbconceptos.Items.Cast(Of String))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub ProcesarElPeriodoEscribeRecibosYDeudas()
        Dim f = PeriodoAbierto()
        Assert.Equal("En Proceso", f.lblstatus.Text)
        Responder(Sub() f.cmdfiniquito.PerformClick())
        Assert.Equal("600|400", Valor("SELECT GROUP_CONCAT(frtotal ORDER BY fridinm SEPARATOR '|') FROM recibofinal WHERE frperiodo='" & Mes & "'"))
        Assert.Equal("600/1|400/1", Valor("SELECT GROUP_CONCAT(CONCAT(ideuda, '/', irecibos) ORDER BY idinm SEPARATOR '|') FROM inmuebles"))
        Assert.Equal("Cerrado", f.lblstatus.Text)
        Assert.Equal(2, f.DbRecibos.RowCount)
    End Sub

    <Fact>
    Public Sub ConceptosSeAgreganRenombranYEliminan()
        Dim m = Formas.model
        m.Show()
        m.cmbcategoria.SelectedItem = "Cuotas Especiales"
        m.txtconcepto.Text = "PINTURA"
        m.btnagregar.PerformClick()
        Assert.Equal("PINTURA|4", Valor("SELECT CONCAT(tidesc, '|', tivinc) FROM tipegastos"))
        m.txtconcepto.Text = "PINTURA FACHADA"
        m.btnrenombrar.PerformClick()
        Assert.Equal("PINTURA FACHADA", Valor("SELECT tidesc FROM tipegastos"))
        Responder(Sub() m.btneliminar.PerformClick())
        Assert.Equal("0", Valor("SELECT COUNT(*) FROM tipegastos"))
    End Sub

    ''' <summary>
    ''' El cobro de un recibo como lo pide Inmuebles (código 0), con el medio dado.
    ''' </summary>
    Private Sub CobrarRecibo(ByVal ParamArray medio() As Tuple(Of String, Action(Of Form)))
        Ejecutar("INSERT INTO recibofinal (frid, frperiodo, frcjto, fridprop, fridinm, frtotal) VALUES (7, '" & Mes & "', 1, 1, 1, 600)")
        Ejecutar("UPDATE inmuebles SET ideuda=600 WHERE idinm=1")
        Formas.Inmuebles.txtidprop.Text = "1"
        Dim todos As New List(Of Tuple(Of String, Action(Of Form)))
        todos.Add(Paso("PagoCtrl", Sub(p) DirectCast(p, PagoCtrl).chkrecibo.Checked = False))
        todos.AddRange(medio)
        todos.Add(Paso("PagoCtrl", Sub(p) DirectCast(p, PagoCtrl).BtnOK.PerformClick()))
        Dim vistos = Responder(Sub() Pasos(Sub() PreparaCtrlPagoCobro(0, 1, 600, "Cobro de Recibo", "7~", "7", Formas.Main.lblfecaja.Text, 0, 600, 0, True, 1, IdCjtoActual, ""), todos.ToArray), DialogResult.OK)
        Assert.Contains(vistos, Function(t) t.Contains("Pago Registrado correctamente"))
        Assert.Equal("600", Valor("SELECT frtotpagado FROM recibofinal WHERE frid=7"))
        Assert.Equal("0", Valor("SELECT ideuda FROM inmuebles WHERE idinm=1"))
    End Sub

    <Fact>
    Public Sub CobroEnEfectivoMarcaElReciboPagadoYRegistraElPago()
        CobrarRecibo(Paso("PagoCtrl", Sub(p) DirectCast(p, PagoCtrl).btncash.PerformClick()),
                     Paso("checkpaid", Sub(c)
                                           DirectCast(c, checkpaid).txtmonto.Text = "600"
                                           DirectCast(c, checkpaid).btnok.PerformClick()
                                       End Sub))
        Assert.Equal("1|1|7|600|Efectivo", Valor("SELECT CONCAT(pidinm, '|', pidprop, '|', pidrecibo, '|', pmontoa, '|', TRIM(pdetalle)) FROM ipagos"))
    End Sub

    <Fact>
    Public Sub CobroPorTransferenciaAbonaLaCuenta()
        Ejecutar("INSERT INTO banco (bid, bcuenta, bbanco, btotal, bidcjto) VALUES (3, '0102-0001', 'BANCO UNO', 100, 1)")
        CobrarRecibo(Paso("PagoCtrl", Sub(p) DirectCast(p, PagoCtrl).btnothers.PerformClick()),
                     Paso("tpay_others", Sub(t)
                                             Dim o = DirectCast(t, tpay_others)
                                             o.txtref1.Text = "REF-55"
                                             o.cmbcuenta1.SelectedIndex = 0
                                             o.btnagree.PerformClick()
                                         End Sub))
        Assert.Equal("700", Valor("SELECT btotal FROM banco WHERE bid=3"))
        Assert.StartsWith("Otros Pagos", Valor("SELECT pdetalle FROM ipagos"))
    End Sub

    <Fact>
    Public Sub TransferenciaSinCuentaSeRechaza()
        Ejecutar("INSERT INTO banco (bid, bcuenta, bbanco, bidcjto) VALUES (3, '0102-0001', 'BANCO UNO', 1)")
        Dim o = Formas.tpay_others
        o.SerieAcciLocalDepTrans("PagoCtrl", 0, 600, 0, "", "INGRESO", 0, 0)
        o.Show()
        o.txtref1.Text = "REF-55"
        o.cmbcuenta1.SelectedIndex = 0
        o.cmbcuenta1.SelectedIndex = -1
        Dim vistos = Responder(Sub() o.btnagree.PerformClick(), DialogResult.OK)
        Assert.Contains(vistos, Function(t) t.Contains("Debe seleccionar la cuenta"))
        Assert.Equal(0, o.db1.RowCount)
    End Sub

    <Fact>
    Public Sub MediosDePagoSonInversosConLaNumeracionDePagoCtrl()
        Dim p As New Prod_listados
        For Each id As Integer In {1, 2, 3, 4, 5, 6, 7, 8, 10, 20}
            Assert.Equal(id, p.DevMedioPagpINT(p.DevMedioPagoSTR(id)))
        Next
        Dim pc = Formas.PagoCtrl
        pc.Show()
        Assert.Equal({"&Efectivo", "&T. Debito", "&T. Crédito", "&Otros Pagos", "&Especial", "&Cheque", "&Saldo a Favor", "&Retenciones"},
                     {pc.btncash.Text, pc.btndebit.Text, pc.btnvisa.Text, pc.btnothers.Text, pc.btnespecial.Text, pc.btncheque.Text, pc.btnsaldo.Text, pc.btnrettax.Text})
    End Sub

    ''' <summary>
    ''' Grilla de detalle y textos del recibo como los arma Recibos (AddData y tlpdf1_Click).
    ''' </summary>
    Private Function DatosRecibo(ByRef titulo As String, ByRef mensaje As String) As DataGridView
        Dim g As New DataGridView With {.AllowUserToAddRows = False}
        For Each c As String In {"ID", "Detalle", "Costo A", "Costo B", "Caso", "valor"}
            g.Columns.Add(c, c)
        Next
        g.Rows.Add(1, "LIMPIEZA MES", "1.000,00", "600,00", 0, 0)
        titulo = String.Join(vbTab, {Mes, "7", "ANA PEREZ", "TORRE A A-1", "1", "1", "60", "1.000,00", "0,00", "0,00", "0,00", "0,00", "600,00", "0,00", "600,00", "0", "1.000,00", "0"})
        mensaje = String.Join(vbTab, {"RESIDENCIAS PRUEBA", "0", "0", "", "", ""})
        Return g
    End Function

    <Fact>
    Public Sub PDFRecibosEscribeElNumeroDelRecibo()
        Dim titulo As String = "", mensaje As String = ""
        Dim g = DatosRecibo(titulo, mensaje)
        Dim archivo As String = RutaLocal.ToString & "recibo.pdf"
        Assert.True(New dPdf().PDFRecibos(archivo, g, titulo, mensaje, Mone.ToString, 0))
        Dim lector As New iTextSharp.text.pdf.PdfReader(archivo)
        Dim pagina As String = Text.Encoding.ASCII.GetString(lector.GetPageContent(1))
        lector.Close()
        Assert.Contains("Control Nro. # 7", pagina)
    End Sub

    <Fact>
    Public Sub ConfiguracionNoCuentaLasVentanasOcultas()
        ' Mono deja oculto su diálogo de estado cada vez que imprime o muestra un recibo.
        For n As Integer = 1 To 2
            Dim oculta As New Form
            oculta.Show() : oculta.Hide()
        Next
        WhereIam = False
        Assert.Empty(Responder(Sub() Formas.Main.mnuparametros.PerformClick(), DialogResult.OK))
        Assert.Same(Formas.Main, Formas.Setup.MdiParent)
    End Sub

    <Fact>
    Public Sub SendMailAllEntregaElReciboAlServidorDeCorreo()
        Dim puerto As Integer = New Random().Next(20000, 40000)
        Dim sumidero As New Process With {.StartInfo = New ProcessStartInfo("/usr/bin/python3", "-u -m smtpd -n -c DebuggingServer 127.0.0.1:" & puerto) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        Dim salida As New Text.StringBuilder
        AddHandler sumidero.OutputDataReceived, Sub(s, e)
                                                   SyncLock salida
                                                       salida.AppendLine(e.Data)
                                                   End SyncLock
                                               End Sub
        sumidero.Start()
        sumidero.BeginOutputReadLine()
        Try
            Threading.Thread.Sleep(1500)
            Assert.True(New Correo().Save_Correo("recibos@correo.prueba|127.0.0.1|" & puerto & "|recibos@correo.prueba|clave|copia@correo.prueba|0|0|0"))
            Dim f = PeriodoAbierto()
            Responder(Sub() f.cmdfiniquito.PerformClick())
            Dim fila As Integer = Enumerable.Range(0, f.DbRecibos.RowCount).First(Function(i) Val(f.DbRecibos.Item(3, i).Value) = 1)
            Dim numero As String = f.DbRecibos.Item(0, fila).Value.ToString
            Assert.True(f.SendMailAll(fila))
            ' El mismo recibo se vuelve a enviar: el PDF anexado antes no quedó abierto.
            Assert.True(f.SendMailAll(fila))
            Threading.Thread.Sleep(1000)
            Dim texto As String
            SyncLock salida : texto = salida.ToString : End SyncLock
            Assert.Contains("ana@correo.prueba", texto)
            Assert.Contains("Recibo de Codominio Nro. " & numero, texto)
            Assert.Contains(numero & ".pdf", texto)
        Finally
            sumidero.Kill()
            sumidero.Dispose()
        End Try
    End Sub
End Class
