' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class welcome
    Inherits System.Windows.Forms.Form
End Class
