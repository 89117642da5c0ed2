' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class checkpaid
    Inherits System.Windows.Forms.Form
    Friend Sub GetInfoPaid(ByVal tipo As Integer, ByVal p2 As Integer, ByVal p3 As Boolean, ByVal referencia As String, ByVal monto As Double, ByVal titulo As String)
    End Sub
End Class
