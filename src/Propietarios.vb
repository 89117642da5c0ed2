' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class Propietarios
    Inherits System.Windows.Forms.Form
    Friend WithEvents txtrif As New TextBox
    Friend WithEvents txtnombre As New TextBox
    Friend Function FindPropiertarios(ByVal bfind As String, ByVal buscaBy As Short) As Boolean
        Return False
    End Function
End Class
