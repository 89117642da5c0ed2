' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class about
    Inherits System.Windows.Forms.Form
End Class
