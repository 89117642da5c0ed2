' STAND-IN: parte local del sistema de licencias del fabricante. CheckRutaWrite y GetDDsrn hacen
' su trabajo en este equipo; Construct_ProfileInst (escribir la activación) siempre rechaza.
Namespace CovOlcTxc22
    Public Class VworkinitENK
        ''' <summary>
        ''' ¿Puede el programa escribir en su propia carpeta?
        ''' </summary>
        Public Function CheckRutaWrite() As Boolean
            Try
                Dim prueba As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "wr" & Process.GetCurrentProcess.Id & ".tmp")
                IO.File.WriteAllText(prueba, "1")
                IO.File.Delete(prueba)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Serie numérica estable de este equipo, sacada de su nombre.
        ''' </summary>
        Public Function GetDDsrn() As String
            Dim serie As Long = 0
            For Each c As Char In Environment.MachineName.ToUpper
                serie = (serie * 31 + AscW(c)) Mod 1000000007L
            Next
            Return serie.ToString
        End Function

        ''' <summary>
        ''' Escritura de la activación: rechazada ("0"), no escribe nada.
        ''' </summary>
        Public Function Construct_ProfileInst(ByVal rif As String, ByVal empresa As String, ByVal pais As String, ByVal p4 As String, ByVal correo As String, ByVal licencia As String, ByVal certificado As String,
                                              ByVal p8 As String, ByVal p9 As String, ByVal p10 As String, ByVal p11 As String, ByVal p12 As String, ByVal p13 As String, ByVal p14 As String,
                                              ByVal p15 As String, ByVal p16 As String, ByVal p17 As String, ByVal p18 As String, ByVal p19 As String, ByVal p20 As String, ByVal p21 As String) As String
            Return "0"
        End Function
    End Class
End Namespace
