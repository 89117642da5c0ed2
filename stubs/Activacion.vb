' STAND-IN: pasos locales del registro de licencias del fabricante (demo de 30 días y
' activaciones guardadas en el equipo). No se registra ninguna demo ni activación.
Partial Module modmain
    ''' <summary>
    ''' Registro de la demo de 30 días: rechazado, LdemoX queda 0.
    ''' </summary>
    Friend Function MakeDeCositas() As Boolean
        MsgBox("¡No se puede registrar el modo demostrativo en este equipo!", vbExclamation, "Modo DEMO")
        Return False
    End Function

    ''' <summary>
    ''' ¿Existe ya una activación de esta empresa en el equipo? Nunca se guarda ninguna.
    ''' </summary>
    Friend Function ValidarDatosACTs(ByVal rif As String) As Boolean
        Return False
    End Function
End Module
