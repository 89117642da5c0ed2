' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class Usuariosf
    Inherits System.Windows.Forms.Form
End Class
