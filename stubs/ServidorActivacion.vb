' STAND-IN: cliente del servidor de activación del fabricante. Las utilidades locales
' (GetIpLocal, ItsInterpretationInfo) hacen su trabajo; las de activación (myG30, Cakusw,
' GetPadON) no llaman a nada y siempre rechazan.
Imports System.Net
Imports System.Net.Sockets

Public Class DordabexNprotolsNet
    ''' <summary>
    ''' Dirección IPv4 de este equipo (no la de bucle local); "" si no tiene.
    ''' </summary>
    Public Function GetIpLocal() As String
        Try
            For Each ip As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                If ip.AddressFamily = AddressFamily.InterNetwork AndAlso Not IPAddress.IsLoopback(ip) Then Return ip.ToString
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Código de activación telefónica: ninguno, así que ningún código escrito coincide.
    ''' </summary>
    Public Function myG30(ByVal rif As String, ByVal serial As Double, ByVal certificado As String, ByVal licencia As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' Activación en línea: no hay servidor, siempre responde sin conexión.
    ''' </summary>
    Public Function Cakusw(ByVal datos As String) As String
        Return "ErrConectionFree"
    End Function

    Public Function ItsInterpretationInfo(ByVal codigo As String) As String
        Return "¡No se pudo completar la activación! (" & codigo & ")"
    End Function

    ''' <summary>
    ''' Registro local de la activación: no hay ninguno guardado.
    ''' </summary>
    Public Function GetPadON() As String
        Return ""
    End Function
End Class
