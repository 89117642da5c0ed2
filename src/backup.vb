' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class backup
    Inherits System.Windows.Forms.Form
End Class
