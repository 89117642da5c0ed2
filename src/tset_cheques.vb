' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class tset_cheques
    Inherits System.Windows.Forms.Form
    Friend Sub chequelon(ByVal modo As Integer, ByVal idcuenta As Integer, ByVal titular As String, ByVal nrocuenta As String, ByVal banco As String, ByVal beneficiario As String, ByVal destino As String, ByVal monto As Double, ByVal fecha As String, ByVal lineas As Integer, ByVal detalle As String, ByVal concepto As String)
    End Sub
End Class
