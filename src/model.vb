' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class model
    Inherits System.Windows.Forms.Form
End Class
