' ESQUELETO PROVISIONAL: se reemplaza por el formulario real.
Public Class CuentaCont
    Inherits System.Windows.Forms.Form
End Class
