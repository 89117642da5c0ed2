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
End Class
