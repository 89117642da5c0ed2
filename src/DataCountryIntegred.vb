''' <summary>
''' Holds one set of country-specific text values plus a single Boolean flag, all supplied together
''' through the only constructor and exposed as public read/write properties visible only inside the
''' assembly. Nothing is computed or validated: each argument is copied straight into its property,
''' so Nothing or empty strings pass through unchanged, and callers may overwrite any value
''' afterwards.
''' </summary>
Friend Class DataCountryIntegred
    Public Property codigoNumPaisSTR As String
    Public Property nombreClienteSTR As String

    Public Property nombrPaisSTR As String

    Public Property nombreIMpuestoSTR As String
    Public Property monedaSimboloCortoPaisSTR As String

    Public Property monedaSimboloLargoPaisSTR As String
    Public Property nombreIdentificaPaisRifNitSTR As String
    Public Property codigoLargoStrPaisSTR As String
    Public Property codigoCortoStrPaisSTR As String
    Public Property tituloInviceDocSTR As String
    Public Property nombreBaseTaxSTR As String
    Public Property fechaIncorrectaFormatSTR As String
    Public Property montoValorFormatoIncorrectoSTR As String
    ''' <summary>
    ''' The only non-String member, so a misplaced argument here is the only one the compiler
    ''' rejects by type.
    ''' </summary>
    Public Property decimalesconPunto As Boolean

    ''' <summary>
    ''' The parameter order differs from the declaration order above: the country name comes second
    ''' and the client name third, so swapping them at a call site still compiles.
    ''' </summary>
    Public Sub New(xcodigoPais As String, xnombrePais As String, xnombreCliente As String, xnombreImpuesto As String, xmonedaCortoSimboloSTR As String, xmonedaLargoSimboloPaisSTR As String, xnombreIdentificaPaisRifNitSTR As String, xcodigoLargoStrPaisSTR As String, xcodigoCortoStrPaisSTR As String, xtituloInviceDocSTR As String, xnombreBaseTaxSTR As String, xfechaIncorrectaFormatSTR As String, xmontoValorFormatoIncorrectoSTR As String, xdecimalesconPunto As Boolean)
        codigoNumPaisSTR = xcodigoPais
        nombrPaisSTR = xnombrePais
        nombreClienteSTR = xnombreCliente
        nombreIMpuestoSTR = xnombreImpuesto
        monedaSimboloCortoPaisSTR = xmonedaCortoSimboloSTR
        monedaSimboloLargoPaisSTR = xmonedaLargoSimboloPaisSTR
        nombreIdentificaPaisRifNitSTR = xnombreIdentificaPaisRifNitSTR
        codigoLargoStrPaisSTR = xcodigoLargoStrPaisSTR
        codigoCortoStrPaisSTR = xcodigoCortoStrPaisSTR
        tituloInviceDocSTR = xtituloInviceDocSTR
        nombreBaseTaxSTR = xnombreBaseTaxSTR
        fechaIncorrectaFormatSTR = xfechaIncorrectaFormatSTR
        montoValorFormatoIncorrectoSTR = xmontoValorFormatoIncorrectoSTR
        decimalesconPunto = xdecimalesconPunto
    End Sub
End Class
