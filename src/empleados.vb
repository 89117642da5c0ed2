' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class empleados
    Inherits System.Windows.Forms.Form
    Friend WithEvents txtrif As New TextBox
    Friend WithEvents txtnombre As New TextBox
    Friend Function FindEmploy(ByVal rif As String) As Boolean
        Return False
    End Function
End Class
