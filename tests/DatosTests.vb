''' <summary>
''' Capa de datos de modmain y el arranque contra la base.
''' </summary>
Public Class DatosTests
    Public Sub New()
        Prueba.Base(False)
    End Sub

    <Fact>
    Public Sub ConectaLeRechazaUnaClaveErrada()
        Assert.False(ConectaLe(Ser_localHost, UserD3xDRoot, "errada", DBGlobal))
        Assert.True(ConectaLe(Ser_localHost, UserD3xDRoot, PassD3xDRoot, DBGlobal))
        Assert.Equal(ConnectionState.Open, CoN.State)
        CN_Close(CoN)
    End Sub

    <Fact>
    Public Sub CrearVariosEscribeLaFilaOFallaSinTocarMyData()
        MyData = New DataTable
        MyData.Columns.Add("x")
        Assert.True(CrearVarios("INSERT INTO cucontable (ccdescribe, ccsub) VALUES ('LUZ', 1)", 0))
        Assert.Equal("LUZ", Valor("SELECT ccdescribe FROM cucontable"))
        Assert.False(CrearVarios("INSERT INTO no_existe VALUES (1)", 0))
        Assert.Equal("x", MyData.Columns(0).ColumnName)
    End Sub

    <Fact>
    Public Sub VerificarVerDBActualizaUnaBaseAnterior()
        Ejecutar("UPDATE fijos SET hdbmysqlversion=15 WHERE hdecov=10")
        Assert.True(VerificarVerDB())
        Assert.Equal(MyDBersion, Valor("SELECT hdbmysqlversion FROM fijos WHERE hdecov=10"))
    End Sub

    <Fact>
    Public Sub CargarSetupValuesLeeEmpresaYMonedas()
        Ejecutar("UPDATE fijos SET hempresaf='ADMINISTRADORA SOL', hfmone2='USD', hvmone2=36.5 WHERE hdecov=10")
        Assert.True(CargarSetupValues())
        Assert.Equal("ADMINISTRADORA SOL", NombreEmpresa.ToString)
        Assert.Equal("USD", Mone1.ToString)
        Assert.Equal(36.5, Vmone1)
        Assert.Equal("RIF", IDpais.ToString)
    End Sub

    <Fact>
    Public Sub MakeAccionBackupDejaUnVolcadoConLasTablas()
        Assert.True(MakeAccionBackup("", DBGlobal, "J-0001"))
        Dim volcado As String = IO.Directory.GetFiles(RutaBackup.ToString, "*.sql").Single
        Dim texto As String = IO.File.ReadAllText(volcado)
        Assert.Contains("CREATE TABLE `fijos`", texto)
        Assert.Contains("INSERT INTO `correlos`", texto)
    End Sub
End Class
