' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class fondos
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblidcjto As New Label
End Class
