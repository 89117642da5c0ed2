' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class proveedor
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblaccion As New Label
End Class
