''' <summary>
''' Listas fijas del producto: medios de pago de PagoCtrl y datos de los países integrados.
''' </summary>
Public Class Prod_listados

    ''' <summary>
    ''' Nombre del medio de pago con la numeración de los botones de PagoCtrl.
    ''' </summary>
    Friend Function DevMedioPagoSTR(ByVal id As Integer) As String
        Select Case id
            Case 1 : Return "Efectivo"
            Case 2 : Return "T. Debito"
            Case 3 : Return "T. Crédito"
            Case 4 : Return "Otros Pagos"
            Case 5 : Return "Especial"
            Case 6 : Return "Cheque"
            Case 7 : Return "Saldo a Favor"
            Case 8 : Return "Retenciones"
            Case 10 : Return "Pago Multiple"
        End Select
        Return "Ningun Pago"
    End Function

    ''' <summary>
    ''' Inverso de DevMedioPagoSTR; un texto desconocido da 20 (ningún pago).
    ''' </summary>
    Friend Function DevMedioPagpINT(ByVal medio As String) As Integer
        For Each id As Integer In {1, 2, 3, 4, 5, 6, 7, 8, 10}
            If DevMedioPagoSTR(id) = medio Then Return id
        Next
        Return 20
    End Function

    ''' <summary>
    ''' Datos de cada país de ListaPaisesbyID, en el mismo orden: código, impuesto, identificación,
    ''' símbolo corto y largo (código) de la moneda, formato de fecha y de montos, decimales con punto.
    ''' </summary>
    Private Shared ReadOnly DatosPaises()() As String = {
        New String() {"032", "IVA", "CUIT", "$", "ARS", "dd/MM/yyyy", "1500,15", "0"},
        New String() {"152", "IVA", "RUT", "$", "CLP", "dd/MM/yyyy", "1500,15", "0"},
        New String() {"170", "IVA", "NIT", "$", "COP", "dd/MM/yyyy", "1500,15", "0"},
        New String() {"188", "IVA", "CED", "₡", "CRC", "dd/MM/yyyy", "1500,15", "0"},
        New String() {"218", "IVA", "RUC", "$", "USD", "dd/MM/yyyy", "1500.15", "1"},
        New String() {"840", "TAX", "EIN", "$", "USD", "MM/dd/yyyy", "1500.15", "1"},
        New String() {"484", "IVA", "RFC", "$", "MXN", "dd/MM/yyyy", "1500.15", "1"},
        New String() {"591", "ITBMS", "RUC", "B/.", "PAB", "dd/MM/yyyy", "1500.15", "1"},
        New String() {"604", "IGV", "RUC", "S/", "PEN", "dd/MM/yyyy", "1500.15", "1"},
        New String() {"862", "IVA", "RIF", "Bs.", "VES", "dd/MM/yyyy", "1500,15", "0"},
        New String() {"214", "ITBIS", "RNC", "RD$", "DOP", "dd/MM/yyyy", "1500.15", "1"}}

    Friend Sub Country_list_integred(ByVal lista As Object)
        lista.Items.Clear()
        For i As Integer = 0 To DatosPaises.Length - 1
            lista.Items.Add(ListaPaisesbyID(i))
        Next
    End Sub

    ''' <summary>
    ''' Código numérico del país por su nombre; 0 si no está en la lista.
    ''' </summary>
    Friend Function Dev_Code_Countries_IntegratedINT(ByVal nombre As String) As Integer
        For i As Integer = 0 To DatosPaises.Length - 1
            If ListaPaisesbyID(i) = nombre Then Return Val(DatosPaises(i)(0))
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Datos del país por su código; un código desconocido da el país por defecto (862).
    ''' </summary>
    Friend Function Dev_Data_Integrated_Countries(ByVal codigo As Integer) As DataCountryIntegred
        Dim i As Integer = Array.FindIndex(DatosPaises, Function(p) Val(p(0)) = codigo)
        If i < 0 Then i = Array.FindIndex(DatosPaises, Function(p) p(0) = "862")
        Dim d() As String = DatosPaises(i)
        Return New DataCountryIntegred(d(0), ListaPaisesbyID(i), "Cliente", d(1), d(3), d(4), d(2), ListaPaisesbyID(i), Strings.Left(ListaPaisesbyID(i), 3), "Recibo", "Base Imponible", d(5), d(6), d(7) = "1")
    End Function

    ''' <summary>
    ''' Registro del país por su nombre, unido con "|"; el campo 0 es el código numérico.
    ''' </summary>
    Friend Function Dev_Data_Integrated_Country(ByVal nombre As String) As String
        Dim codigo As Integer = Dev_Code_Countries_IntegratedINT(nombre)
        If codigo = 0 Then Return ""
        With Dev_Data_Integrated_Countries(codigo)
            Return String.Join("|", .codigoNumPaisSTR, .nombrPaisSTR, .nombreIMpuestoSTR, .nombreIdentificaPaisRifNitSTR, .monedaSimboloCortoPaisSTR, .monedaSimboloLargoPaisSTR, .fechaIncorrectaFormatSTR, .montoValorFormatoIncorrectoSTR)
        End With
    End Function
End Class
