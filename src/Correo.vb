Imports System.Text
Imports System.Security.Cryptography
Imports System.Net.Mail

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

    ''' <summary>
    ''' Archivo de la configuración de correo de este equipo, junto a Data\<equipo>_con.ini.
    ''' </summary>
    Private Function ArchivoCorreo() As String
        Return RutaMain.ToString & EmpFolder & "Data\" & Yosoy & "_correo.ini"
    End Function

    ''' <summary>
    ''' Guarda la línea usuario|servidor|puerto|usuario|clave|destinatario|ssl|ssl|ssl con la clave
    ''' cifrada. False si no se puede escribir.
    ''' </summary>
    Public Function Save_Correo(ByVal linea As String) As Boolean
        Dim campos() As String = Split(linea, "|")
        If UBound(campos) >= 4 Then campos(4) = EncriptarCadena(campos(4))
        Try
            My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & EmpFolder & "Data\")
            My.Computer.FileSystem.WriteAllText(ArchivoCorreo, Join(campos, "|"), False, New UTF8Encoding(False))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' La línea guardada por Save_Correo, con la clave descifrada; "" si no hay ninguna.
    ''' </summary>
    Public Function Open_Correo() As String
        Try
            If Not My.Computer.FileSystem.FileExists(ArchivoCorreo) Then Return ""
            Dim campos() As String = Split(My.Computer.FileSystem.ReadAllText(ArchivoCorreo).Trim(vbCr, vbLf), "|")
            If UBound(campos) >= 4 Then campos(4) = DesEncriptarCadena(campos(4))
            Return Join(campos, "|")
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Envía el mensaje con el servidor guardado; para = "" lo manda al destinatario guardado.
    ''' Varias direcciones van separadas por ";". True si el servidor lo aceptó.
    ''' </summary>
    Public Function Enviar_correo(ByVal para As String, ByVal asunto As String, ByVal cuerpo As String, ByVal adjunto As String, ByVal extra As String) As Boolean
        Dim conf() As String = Split(Open_Correo(), "|")
        If UBound(conf) < 6 Then Return False
        If para = "" Then para = conf(5)
        Try
            ' Los anexos se desechan aparte: Mono no los suelta al desechar el mensaje y el PDF
            ' enviado no se podría volver a escribir.
            Using msg As New MailMessage(), smtp As New SmtpClient(conf(1), CInt(conf(2))), anexos As AttachmentCollection = msg.Attachments
                msg.From = New MailAddress(If(conf(3) <> "", conf(3), conf(5)))
                For Each dir1 As String In Split(para, ";")
                    If dir1.Trim <> "" Then msg.To.Add(dir1.Trim)
                Next
                msg.Subject = asunto
                msg.Body = cuerpo
                If adjunto <> "" Then msg.Attachments.Add(New Attachment(adjunto))
                smtp.EnableSsl = (Val(conf(6)) = 1)
                If conf(3) <> "" Then smtp.Credentials = New Net.NetworkCredential(conf(3), conf(4))
                smtp.Send(msg)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Escribe en carpeta el conf_correo.php de la página de la empresa (modo 1: correo): el
    ''' servidor guardado, sin la clave, y el bloque HTML con los datos de la empresa.
    ''' </summary>
    Public Sub Made_php_Conf(ByVal carpeta As String, ByVal modo As Integer, ByVal html As String)
        If modo <> 1 Then Exit Sub
        Dim conf() As String = Split(Open_Correo(), "|")
        If UBound(conf) < 6 Then Exit Sub
        Try
            My.Computer.FileSystem.CreateDirectory(carpeta)
            My.Computer.FileSystem.WriteAllText(carpeta & "conf_correo.php",
                "<?php" & vbLf &
                "$smtp_servidor = '" & conf(1) & "';" & vbLf &
                "$smtp_puerto = " & Val(conf(2)) & ";" & vbLf &
                "$smtp_usuario = '" & conf(3) & "';" & vbLf &
                "$smtp_ssl = " & Val(conf(6)) & ";" & vbLf &
                "$correo_destino = '" & conf(5) & "';" & vbLf &
                "$empresa_html = '" & Replace(Replace(html, "\", "\\"), "'", "\'") & "';" & vbLf &
                "?>" & vbLf, False, New UTF8Encoding(False))
        Catch ex As Exception
        End Try
    End Sub
End Class
