Imports System.Text
Imports System.Security.Cryptography

''' <summary>
''' Cifrado de los datos guardados en archivos y en fijos, y el correo del programa.
''' </summary>
Public Class Correo
    Private Const ClaveCadena As String = "1520"

    ''' <summary>
    ''' Cifra con EncryptStr y entrega una sola línea Base64 (sin comillas ni saltos de línea).
    ''' </summary>
    Public Function EncriptarCadena(ByVal cadena As String) As String
        Dim cifrada As String = EncryptStr(Convert.ToBase64String(Encoding.UTF8.GetBytes(cadena)), ClaveCadena)
        Dim bytes(cifrada.Length - 1) As Byte
        For i As Integer = 0 To cifrada.Length - 1
            bytes(i) = CByte(Asc(cifrada.Chars(i)))
        Next
        Return Convert.ToBase64String(bytes)
    End Function

    ''' <summary>
    ''' Inverso de EncriptarCadena. Un texto que no salió de ella se devuelve sin cambios.
    ''' </summary>
    Public Function DesEncriptarCadena(ByVal cadena As String) As String
        If cadena = "" Then Return ""
        Try
            Dim cifrada As New StringBuilder
            For Each b As Byte In Convert.FromBase64String(cadena)
                cifrada.Append(Chr(b))
            Next
            Return Encoding.UTF8.GetString(Convert.FromBase64String(UnEncryptStr(cifrada.ToString, ClaveCadena)))
        Catch ex As Exception
            Return cadena
        End Try
    End Function

    Public Function ObtenerHashSHA256(ByVal cadena As String) As String
        Using sha As SHA256 = SHA256.Create()
            Dim hex As New StringBuilder
            For Each b As Byte In sha.ComputeHash(Encoding.UTF8.GetBytes(cadena))
                hex.Append(b.ToString("x2"))
            Next
            Return hex.ToString
        End Using
    End Function

    ' ESQUELETO PROVISIONAL (correo): lo completa el área de configuración.
    Public Function Save_Correo(ByVal linea As String) As Boolean
        Return False
    End Function
    Public Function Open_Correo() As String
        Return ""
    End Function
    Public Function Enviar_correo(ByVal para As String, ByVal asunto As String, ByVal cuerpo As String, ByVal adjunto As String, ByVal extra As String) As Boolean
        Return False
    End Function
    Public Sub Made_php_Conf(ByVal carpeta As String, ByVal modo As Integer, ByVal html As String)
    End Sub
End Class
