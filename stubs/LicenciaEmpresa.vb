' STAND-IN: ocupa el lugar del servicio de licencias del fabricante, que no está en este
' equipo. Siempre rechaza: no hay licencia ni demo, Ltrue queda False y LdemoX queda 0, y no se
' llama a ningún servidor.
Public Class ParamOnlyDordaBex
    ''' <summary>
    ''' Validación de la licencia de la empresa: siempre rechazada.
    ''' </summary>
    Public Function YesIniciarParamDataD3All(ByVal rif As String, ByVal avisar As Boolean) As Boolean
        Ltrue = False
        LdemoX = 0
        Return False
    End Function

    ''' <summary>
    ''' Borrado de la activación guardada: no hay ninguna.
    ''' </summary>
    Public Function DeleteActMain(ByVal rif As String) As Boolean
        Return False
    End Function
End Class
