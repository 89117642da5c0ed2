Imports System.Reflection

''' <summary>
''' Espacios (EspaciosAl), contratos de alquiler (ContratosAct), sus cuotas y su renovación
''' (RenovarC).
''' </summary>
Public Class ContratosTests
    Implements IDisposable

    Private ReadOnly hoy As Date
    Private ReadOnly iid As Integer

    Public Sub New()
        Prueba.Base()
        hoy = CDate(Formas.Main.lblfecaja.Text)
        Ejecutar("INSERT INTO inquilinos (irif, inombre, icorreo, iotros) VALUES ('V12345678', 'MARIA PEREZ', 'maria@correo.prueba', '')")
        iid = CInt(Valor("SELECT max(iid) FROM inquilinos"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.ContratosAct = Nothing
        Formas.EspaciosAl = Nothing
    End Sub

    Private Function Espacio(ByVal nombre As String) As Integer
        Ejecutar("INSERT INTO espacios (enameesp, edimension, eidcjto, enamecjto) VALUES ('" & nombre & "', '20 M2', 1, 'RESIDENCIAS PRUEBA')")
        Return CInt(Valor("SELECT max(eidesp) FROM espacios"))
    End Function

    ''' <summary>
    ''' EspaciosAl in picker mode, as ContratosAct.btnespacios opens it but without its MDI parent
    ''' Main, which the tests do not show.
    ''' </summary>
    Private Function Selector() As Condominios.EspaciosAl
        Dim e = Formas.EspaciosAl
        e.lblaccion.Text = 1
        e.Show()
        Return e
    End Function

    Private Function Contratos() As Condominios.ContratosAct
        Dim c = Formas.ContratosAct
        c.Show()
        c.tab2.SelectTab(1)
        Return c
    End Function

    ''' <summary>
    ''' New contract as the user makes it: tenant through the picker's call, space through
    ''' EspaciosAl, from the 1st of two months ago to the end of next month, 150 a month.
    ''' </summary>
    Private Function ContratoNuevo() As Integer
        Dim eid As Integer = Espacio("LOCAL 1")
        Dim c = Contratos()
        Responder(Sub() c.cmdnew.PerformClick())
        Assert.True(c.RellenarInquilinos(iid))
        Selector().cmdescoger.PerformClick()
        Assert.Equal(CStr(eid), c.lblidespacio.Text)
        c.txtdesde.Focus()
        c.txtdesde.Value = DateSerial(hoy.Year, hoy.Month - 2, 1)
        c.txthasta.Focus()
        c.txthasta.Value = DateSerial(hoy.Year, hoy.Month + 2, 0)
        c.txtvaloropor.Text = "150"
        Responder(Sub() c.cmdsalvar.PerformClick())
        Return CInt(Valor("SELECT max(acontid) FROM planalquila"))
    End Function

    Private Sub Seleccionar(ByVal c As Condominios.ContratosAct, ByVal ParamArray periodos() As String)
        c.DbRecip.ClearSelection()
        For Each r As DataGridViewRow In c.DbRecip.Rows
            If periodos.Contains(CStr(r.Cells(2).Value)) Then r.Selected = True
        Next
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c.DbRecip, New Object() {New KeyEventArgs(Keys.ShiftKey)})
    End Sub

    Private Function Mes(ByVal atras As Integer) As String
        Return Format(DateAdd(DateInterval.Month, -atras, hoy), "MM-yyyy")
    End Function

    <Fact>
    Public Sub EspacioSeCreaModificaYEliminaDesdeSuFormulario()
        Dim e = Formas.EspaciosAl
        e.Show()
        e.cmdnew.PerformClick()
        e.txtnombre.Text = "LOCAL 1"
        e.txtdimension.Text = "20 M2"
        Responder(Sub() e.cmdsalvar.PerformClick())
        Assert.Equal("LOCAL 1|20 M2|1|RESIDENCIAS PRUEBA|0", Valor("SELECT concat_ws('|', enameesp, edimension, eidcjto, enamecjto, estatus) FROM espacios"))
        e.cmdedit.PerformClick()
        e.txtnombre.Text = "LOCAL A"
        Responder(Sub() e.cmdsalvar.PerformClick())
        Assert.Equal("LOCAL A", Valor("SELECT enameesp FROM espacios"))
        Responder(Sub() e.cmdkill.PerformClick())
        Assert.Equal("0", Valor("SELECT count(*) FROM espacios"))
    End Sub

    <Fact>
    Public Sub EspacioAlquiladoNoSeEliminaNiSeOfreceParaOtroContrato()
        Espacio("LIBRE")
        Dim alquilado As Integer = Espacio("ALQUILADO")
        Ejecutar("UPDATE espacios SET estatus=1 WHERE eidesp=" & alquilado)
        Dim e = Formas.EspaciosAl
        e.Show()
        Assert.Equal(2, e.db1.RowCount)
        Dim fila = e.db1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "ALQUILADO").Index
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(e.db1, New Object() {New DataGridViewCellEventArgs(0, fila)})
        Dim vistos = Responder(Sub() e.cmdkill.PerformClick())
        Assert.Contains(vistos, Function(t) t.Contains("Contrato vigente"))
        Assert.Equal("2", Valor("SELECT count(*) FROM espacios"))
        e.lblaccion.Text = 1
        Assert.Equal(1, e.db1.RowCount)
        Assert.Equal("LIBRE", e.db1.Item(1, 0).Value)
    End Sub

    <Fact>
    Public Sub ContratoGuardadoAlquilaElEspacioYGeneraSusCuotasAtrasadas()
        Dim n As Integer = ContratoNuevo()
        Assert.Equal("1|" & iid & "|MARIA PEREZ|150|" & n, Valor("SELECT concat_ws('|', estatus, eidinquil, enombreinqui, evalorneg, econtratov) FROM espacios"))
        Assert.Equal(Mes(2) & "," & Mes(1) & "," & Mes(0), Valor("SELECT group_concat(hdata ORDER BY hcuota) FROM hcuotas WHERE hcontrato=" & n & " AND hmonto=150"))
        Assert.Equal(3, Formas.ContratosAct.DbRecip.RowCount)
        ' Un fin dos meses antes del inicio no da cuotas y no se guarda.
        Espacio("LOCAL 2")
        Dim c = Formas.ContratosAct
        Responder(Sub() c.cmdnew.PerformClick())
        Assert.True(c.RellenarInquilinos(iid))
        Selector().cmdescoger.PerformClick()
        c.txtdesde.Focus()
        c.txtdesde.Value = DateSerial(hoy.Year, hoy.Month, 1)
        c.txthasta.Focus()
        c.txthasta.Value = DateSerial(hoy.Year, hoy.Month - 1, 0)
        c.txtvaloropor.Text = "150"
        Assert.Contains(Responder(Sub() c.cmdsalvar.PerformClick()), Function(t) t.Contains("No existen cuotas"))
        Assert.Equal(CStr(n), Valor("SELECT max(acontid) FROM planalquila"))
    End Sub

    <Fact>
    Public Sub ModificarElContratoGuardaLosCambiosEnElContratoYElEspacio()
        Dim n As Integer = ContratoNuevo()
        Dim c = Formas.ContratosAct
        Responder(Sub() c.cmdedit.PerformClick())
        c.txtvaloropor.Text = "170"
        Responder(Sub() c.cmdsalvar.PerformClick())
        Assert.Equal("170|170", Valor("SELECT concat(avalorporc, '|', evalorneg) FROM planalquila, espacios WHERE acontid=" & n))
        Assert.Equal("3", Valor("SELECT count(*) FROM hcuotas WHERE hcontrato=" & n))
    End Sub

    <Fact>
    Public Sub EliminarElContratoLiberaElEspacio()
        ContratoNuevo()
        Responder(Sub() Formas.ContratosAct.cmdkill.PerformClick())
        Assert.Equal("0", Valor("SELECT count(*) FROM planalquila"))
        Assert.Equal("0|0|", Valor("SELECT concat_ws('|', estatus, eidinquil, enombreinqui) FROM espacios"))
    End Sub

    <Fact>
    Public Sub PagarUnaCuotaPorPagoCtrlLaMarcaPagadaYMuestraSusMedios()
        Dim n As Integer = ContratoNuevo()
        Dim c = Formas.ContratosAct
        Seleccionar(c, Mes(2))
        EnDialogo(Of Condominios.PagoCtrl)(Sub() c.tlpagar.PerformClick(),
                                           Sub(p)
                                               Assert.Equal("INGRESO ESPACIOS", p.LBLTIPO.Text)
                                               p.chkrecibo.Checked = False
                                               p.lblcash.Text = p.lblfinal.Text
                                               p.SumaPagos()
                                               Responder(Sub() p.BtnOK.PerformClick())
                                           End Sub)
        Assert.Equal("150|1|" & hoy.ToString("dd/MM/yyyy"), Valor("SELECT concat_ws('|', hpagado, hformapag, hfechapag) FROM hcuotas WHERE hcontrato=" & n & " AND hdata='" & Mes(2) & "'"))
        Assert.Equal("0", Valor("SELECT sum(hpagado) FROM hcuotas WHERE hcontrato=" & n & " AND hdata<>'" & Mes(2) & "'"))
        Assert.Equal("150", Valor("SELECT pmontoa FROM ipagos"))
        Seleccionar(c, Mes(2))
        Dim medios As String = ""
        EnDialogo(Of Condominios.RepFPagos)(Sub() c.tlmedios.PerformClick(),
                                            Sub(r)
                                                medios = r.db1.Item(1, 0).Value & " " & r.tltotal.Text
                                                r.Close()
                                            End Sub)
        Assert.Equal("Efectivo 150,00", medios)
    End Sub

    <Fact>
    Public Sub ModificarElMontoDeUnaCuota()
        Dim n As Integer = ContratoNuevo()
        Dim c = Formas.ContratosAct
        Seleccionar(c, Mes(1))
        Responder(Sub() c.tleditrecibo.PerformClick())
        c.txtdrecib.Text = "175"
        Responder(Sub() c.tlsaverecibo.PerformClick())
        Assert.Equal("150,175,150", Valor("SELECT group_concat(hmonto ORDER BY hcuota) FROM hcuotas WHERE hcontrato=" & n))
    End Sub

    <Fact>
    Public Sub EliminarCuotasBorraSoloLasQueNoTienenPagos()
        Dim n As Integer = ContratoNuevo()
        Dim c = Formas.ContratosAct
        Ejecutar("UPDATE hcuotas SET hpagado=50 WHERE hdata='" & Mes(1) & "'")
        c.FindContratos(n)
        Seleccionar(c, Mes(1), Mes(0))
        Responder(Sub() c.tlkillrecip.PerformClick())
        Assert.Equal(Mes(2) & "," & Mes(1), Valor("SELECT group_concat(hdata ORDER BY hcuota) FROM hcuotas WHERE hcontrato=" & n))
    End Sub

    <Fact>
    Public Sub EnviarUnaCuotaPorCorreoHaceSuPdfYAbreElCorreoListo()
        ContratoNuevo()
        Dim c = Formas.ContratosAct
        Seleccionar(c, Mes(0))
        Dim datos As String = ""
        EnDialogo(Of Condominios.enviarcorreo)(Sub() c.tlsend1.PerformClick(),
                                               Sub(m)
                                                   datos = m.txtrecip.Text & "|" & m.TextBox2.Text
                                                   m.Close()
                                               End Sub)
        Dim pdf As String = Split(datos, "|")(1)
        Assert.StartsWith("maria@correo.prueba|" & RutaLocal.ToString & "Docs_Send\Recibo_Alq_Espacios_", datos)
        Assert.True(IO.File.Exists(pdf.Replace("\", "/")))
    End Sub

    <Fact>
    Public Sub CopiarUnContratoLoUsaComoModeloDelSiguiente()
        ContratoNuevo()
        Dim c = Formas.ContratosAct
        Espacio("LOCAL 2")
        Responder(Sub() c.tlcopy.PerformClick())
        Responder(Sub() c.cmdnew.PerformClick())
        Assert.Equal("0", c.lblncontrato.Text)
        Assert.Equal(CStr(iid) & "|MARIA PEREZ|150|4", c.lblidinquilino.Text & "|" & c.lblnameinquilino.Text & "|" & c.txtvaloropor.Text & "|" & c.lblcuotas.Text)
        Assert.Equal(DateSerial(hoy.Year, hoy.Month + 2, 0), c.txthasta.Value.Date)
        Assert.Equal("1", Formas.EspaciosAl.lblaccion.Text)
    End Sub

    ''' <summary>
    ''' Expired contract of three whole months, written as the form writes it.
    ''' </summary>
    Private Function ContratoVencido(ByVal autorenovar As Integer) As Integer
        Dim eid As Integer = Espacio("LOCAL V" & autorenovar)
        Dim desde As Date = DateSerial(hoy.Year, hoy.Month - 4, 1)
        Ejecutar("INSERT INTO planalquila (atipoinq, aidinqui, anameinq, aidespacio, anamesp, aidcjto, atipoalq, atipocobro, avalorporc, afechadesde, afechahasta, astatuscont, adirect) VALUES (0, " & iid & ", 'MARIA PEREZ', " & eid & ", 'LOCAL V', 1, " & autorenovar & ", 0, 100, '" & desde.ToString("dd/MM/yyyy") & "', '" & DateSerial(hoy.Year, hoy.Month - 1, 0).ToString("dd/MM/yyyy") & "', 1, 3)")
        Return CInt(Valor("SELECT max(acontid) FROM planalquila"))
    End Function

    <Fact>
    Public Sub RenovarExtiendeLasFechasYAgregaLasCuotasNuevas()
        Dim n As Integer = ContratoVencido(0)
        Dim c = Contratos()
        Assert.Equal("3", Valor("SELECT count(*) FROM hcuotas WHERE hcontrato=" & n))
        Assert.True(c.FindContratos(n))
        Dim nuevaDesde As Date = DateSerial(hoy.Year, hoy.Month - 1, 1)
        EnDialogo(Of Condominios.RenovarC)(Sub() Responder(Sub() c.tlrenueva.PerformClick()),
                                           Sub(r)
                                               Assert.Equal(nuevaDesde, r.txtdesde.Value.Date)
                                               Assert.Equal(DateSerial(hoy.Year, hoy.Month + 2, 0), r.txthasta.Value.Date)
                                               r.txtvaloropor.Text = "120"
                                               r.btnaceptar.PerformClick()
                                           End Sub)
        Assert.Equal(nuevaDesde.ToString("dd/MM/yyyy") & "|" & DateSerial(hoy.Year, hoy.Month + 2, 0).ToString("dd/MM/yyyy") & "|120|2", Valor("SELECT concat_ws('|', afechadesde, afechahasta, avalorporc, astatuscont) FROM planalquila"))
        Assert.Equal(Mes(1) & "," & Mes(0), Valor("SELECT group_concat(hdata ORDER BY hcuota) FROM hcuotas WHERE hcontrato=" & n & " AND hmonto=120"))
        Assert.Equal("Vigente", c.lblstatuscontr.Text)
    End Sub

    <Fact>
    Public Sub AlAbrirSeRenuevanSoloLosContratosVencidosConRenovacionAutomatica()
        Dim conClausula As Integer = ContratoVencido(1)
        Dim sinClausula As Integer = ContratoVencido(0)
        Ejecutar("UPDATE planalquila SET acheck=1 WHERE acontid=" & sinClausula)
        Contratos()
        Dim nuevaDesde As Date = DateSerial(hoy.Year, hoy.Month - 1, 1)
        Assert.Equal(nuevaDesde.ToString("dd/MM/yyyy") & "|" & DateSerial(hoy.Year, hoy.Month + 2, 0).ToString("dd/MM/yyyy") & "|2", Valor("SELECT concat_ws('|', afechadesde, afechahasta, astatuscont) FROM planalquila WHERE acontid=" & conClausula))
        Assert.Equal("5", Valor("SELECT count(*) FROM hcuotas WHERE hcontrato=" & conClausula))
        Assert.Equal("1", Valor("SELECT astatuscont FROM planalquila WHERE acontid=" & sinClausula))
        Assert.Equal("3", Valor("SELECT count(*) FROM hcuotas WHERE hcontrato=" & sinClausula))
    End Sub

    <Fact>
    Public Sub ElContratoDeUnPropietarioNoCuentaParaElInquilinoDeIgualId()
        Ejecutar("INSERT INTO planalquila (atipoinq, aidinqui) VALUES (1, " & iid & ")")
        Dim f = Formas.Inquilinos
        Assert.True(f.FindInquilinos(CStr(iid), 0))
        Assert.Equal("0", f.lblcontratos.Text)
        f.Dispose()
    End Sub
End Class
